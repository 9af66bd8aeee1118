Partial Public Class dsLocationDataSet
    Inherits Global.System.Data.DataSet
    
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class LocationDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnLocationID As Global.System.Data.DataColumn
        
        Private columnLocUniqueID As Global.System.Data.DataColumn
        
        Private columnMacAddress As Global.System.Data.DataColumn
        
        Private columnHost As Global.System.Data.DataColumn
        
        Private columnLocationName As Global.System.Data.DataColumn
        
        Private columnStatus As Global.System.Data.DataColumn
        
        Private columnLicensed As Global.System.Data.DataColumn
        
        Private columnOrientation As Global.System.Data.DataColumn
        
        Private columnBusinessName As Global.System.Data.DataColumn
        
        Private columnAddress1 As Global.System.Data.DataColumn
        
        Private columnAddress2 As Global.System.Data.DataColumn
        
        Private columnCity As Global.System.Data.DataColumn
        
        Private columnState As Global.System.Data.DataColumn
        
        Private columnZip As Global.System.Data.DataColumn
        
        Private columnCountry As Global.System.Data.DataColumn
        
        Private columnTel As Global.System.Data.DataColumn
        
        Private columnFax As Global.System.Data.DataColumn
        
        Private columnEmail As Global.System.Data.DataColumn
        
        Private columnContactPerson As Global.System.Data.DataColumn
        
        Private columnHomePage As Global.System.Data.DataColumn
        
        Private columnShowRunAlert As Global.System.Data.DataColumn
        
        Private columnDriveForFolders As Global.System.Data.DataColumn
        
        Private columnMonitorState As Global.System.Data.DataColumn
        
        Private columnLogTextData As Global.System.Data.DataColumn
        
        Private columnDisplayed As Global.System.Data.DataColumn
        
        Private columnRevenue As Global.System.Data.DataColumn
        
        Private columnDialupUsername As Global.System.Data.DataColumn
        
        Private columnDialupPassword As Global.System.Data.DataColumn
        
        Private columnDialupNumber As Global.System.Data.DataColumn
        
        Private columnLastStatusDate As Global.System.Data.DataColumn
        
        Private columnLastStatusTime As Global.System.Data.DataColumn
        
        Private columnMinutesLastActive As Global.System.Data.DataColumn
        
        Private columnMonday As Global.System.Data.DataColumn
        
        Private columnTuesday As Global.System.Data.DataColumn
        
        Private columnWednesday As Global.System.Data.DataColumn
        
        Private columnThursday As Global.System.Data.DataColumn
        
        Private columnFriday As Global.System.Data.DataColumn
        
        Private columnSaturday As Global.System.Data.DataColumn
        
        Private columnSunday As Global.System.Data.DataColumn
        
        Private columnSa0000_0030 As Global.System.Data.DataColumn
        
        Private columnSa0030_0100 As Global.System.Data.DataColumn
        
        Private columnSa0100_0130 As Global.System.Data.DataColumn
        
        Private columnSa0130_0200 As Global.System.Data.DataColumn
        
        Private columnSa0200_0230 As Global.System.Data.DataColumn
        
        Private columnSa0230_0300 As Global.System.Data.DataColumn
        
        Private columnSa0300_0330 As Global.System.Data.DataColumn
        
        Private columnSa0330_0400 As Global.System.Data.DataColumn
        
        Private columnSa0400_0430 As Global.System.Data.DataColumn
        
        Private columnSa0430_0500 As Global.System.Data.DataColumn
        
        Private columnSa0500_0530 As Global.System.Data.DataColumn
        
        Private columnSa0530_0600 As Global.System.Data.DataColumn
        
        Private columnSa0600_0630 As Global.System.Data.DataColumn
        
        Private columnSa0630_0700 As Global.System.Data.DataColumn
        
        Private columnSa0700_0730 As Global.System.Data.DataColumn
        
        Private columnSa0730_0800 As Global.System.Data.DataColumn
        
        Private columnSa0800_0830 As Global.System.Data.DataColumn
        
        Private columnSa0830_0900 As Global.System.Data.DataColumn
        
        Private columnSa0900_0930 As Global.System.Data.DataColumn
        
        Private columnSa0930_1000 As Global.System.Data.DataColumn
        
        Private columnSa1000_1030 As Global.System.Data.DataColumn
        
        Private columnSa1030_1100 As Global.System.Data.DataColumn
        
        Private columnSa1100_1130 As Global.System.Data.DataColumn
        
        Private columnSa1130_1200 As Global.System.Data.DataColumn
        
        Private columnSa1200_1230 As Global.System.Data.DataColumn
        
        Private columnSa1230_1300 As Global.System.Data.DataColumn
        
        Private columnSa1300_1330 As Global.System.Data.DataColumn
        
        Private columnSa1330_1400 As Global.System.Data.DataColumn
        
        Private columnSa1400_1430 As Global.System.Data.DataColumn
        
        Private columnSa1430_1500 As Global.System.Data.DataColumn
        
        Private columnSa1500_1530 As Global.System.Data.DataColumn
        
        Private columnSa1530_1600 As Global.System.Data.DataColumn
        
        Private columnSa1600_1630 As Global.System.Data.DataColumn
        
        Private columnSa1630_1700 As Global.System.Data.DataColumn
        
        Private columnSa1700_1730 As Global.System.Data.DataColumn
        
        Private columnSa1730_1800 As Global.System.Data.DataColumn
        
        Private columnSa1800_1830 As Global.System.Data.DataColumn
        
        Private columnSa1830_1900 As Global.System.Data.DataColumn
        
        Private columnSa1900_1930 As Global.System.Data.DataColumn
        
        Private columnSa1930_2000 As Global.System.Data.DataColumn
        
        Private columnSa2000_2030 As Global.System.Data.DataColumn
        
        Private columnSa2030_2100 As Global.System.Data.DataColumn
        
        Private columnSa2100_2130 As Global.System.Data.DataColumn
        
        Private columnSa2130_2200 As Global.System.Data.DataColumn
        
        Private columnSa2200_2230 As Global.System.Data.DataColumn
        
        Private columnSa2230_2300 As Global.System.Data.DataColumn
        
        Private columnSa2300_2330 As Global.System.Data.DataColumn
        
        Private columnSa2330_2400 As Global.System.Data.DataColumn
        
        Private columnSu0000_0030 As Global.System.Data.DataColumn
        
        Private columnSu0030_0100 As Global.System.Data.DataColumn
        
        Private columnSu0100_0130 As Global.System.Data.DataColumn
        
        Private columnSu0130_0200 As Global.System.Data.DataColumn
        
        Private columnSu0200_0230 As Global.System.Data.DataColumn
        
        Private columnSu0230_0300 As Global.System.Data.DataColumn
        
        Private columnSu0300_0330 As Global.System.Data.DataColumn
        
        Private columnSu0330_0400 As Global.System.Data.DataColumn
        
        Private columnSu0400_0430 As Global.System.Data.DataColumn
        
        Private columnSu0430_0500 As Global.System.Data.DataColumn
        
        Private columnSu0500_0530 As Global.System.Data.DataColumn
        
        Private columnSu0530_0600 As Global.System.Data.DataColumn
        
        Private columnSu0600_0630 As Global.System.Data.DataColumn
        
        Private columnSu0630_0700 As Global.System.Data.DataColumn
        
        Private columnSu0700_0730 As Global.System.Data.DataColumn
        
        Private columnSu0730_0800 As Global.System.Data.DataColumn
        
        Private columnSu0800_0830 As Global.System.Data.DataColumn
        
        Private columnSu0830_0900 As Global.System.Data.DataColumn
        
        Private columnSu0900_0930 As Global.System.Data.DataColumn
        
        Private columnSu0930_1000 As Global.System.Data.DataColumn
        
        Private columnSu1000_1030 As Global.System.Data.DataColumn
        
        Private columnSu1030_1100 As Global.System.Data.DataColumn
        
        Private columnSu1100_1130 As Global.System.Data.DataColumn
        
        Private columnSu1130_1200 As Global.System.Data.DataColumn
        
        Private columnSu1200_1230 As Global.System.Data.DataColumn
        
        Private columnSu1230_1300 As Global.System.Data.DataColumn
        
        Private columnSu1300_1330 As Global.System.Data.DataColumn
        
        Private columnSu1330_1400 As Global.System.Data.DataColumn
        
        Private columnSu1400_1430 As Global.System.Data.DataColumn
        
        Private columnSu1430_1500 As Global.System.Data.DataColumn
        
        Private columnSu1500_1530 As Global.System.Data.DataColumn
        
        Private columnSu1530_1600 As Global.System.Data.DataColumn
        
        Private columnSu1600_1630 As Global.System.Data.DataColumn
        
        Private columnSu1630_1700 As Global.System.Data.DataColumn
        
        Private columnSu1700_1730 As Global.System.Data.DataColumn
        
        Private columnSu1730_1800 As Global.System.Data.DataColumn
        
        Private columnSu1800_1830 As Global.System.Data.DataColumn
        
        Private columnSu1830_1900 As Global.System.Data.DataColumn
        
        Private columnSu1900_1930 As Global.System.Data.DataColumn
        
        Private columnSu1930_2000 As Global.System.Data.DataColumn
        
        Private columnSu2000_2030 As Global.System.Data.DataColumn
        
        Private columnSu2030_2100 As Global.System.Data.DataColumn
        
        Private columnSu2100_2130 As Global.System.Data.DataColumn
        
        Private columnSu2130_2200 As Global.System.Data.DataColumn
        
        Private columnSu2200_2230 As Global.System.Data.DataColumn
        
        Private columnSu2230_2300 As Global.System.Data.DataColumn
        
        Private columnSu2300_2330 As Global.System.Data.DataColumn
        
        Private columnSu2330_2400 As Global.System.Data.DataColumn
        
        Private columnMo0000_0030 As Global.System.Data.DataColumn
        
        Private columnMo0030_0100 As Global.System.Data.DataColumn
        
        Private columnMo0100_0130 As Global.System.Data.DataColumn
        
        Private columnMo0130_0200 As Global.System.Data.DataColumn
        
        Private columnMo0200_0230 As Global.System.Data.DataColumn
        
        Private columnMo0230_0300 As Global.System.Data.DataColumn
        
        Private columnMo0300_0330 As Global.System.Data.DataColumn
        
        Private columnMo0330_0400 As Global.System.Data.DataColumn
        
        Private columnMo0400_0430 As Global.System.Data.DataColumn
        
        Private columnMo0430_0500 As Global.System.Data.DataColumn
        
        Private columnMo0500_0530 As Global.System.Data.DataColumn
        
        Private columnMo0530_0600 As Global.System.Data.DataColumn
        
        Private columnMo0600_0630 As Global.System.Data.DataColumn
        
        Private columnMo0630_0700 As Global.System.Data.DataColumn
        
        Private columnMo0700_0730 As Global.System.Data.DataColumn
        
        Private columnMo0730_0800 As Global.System.Data.DataColumn
        
        Private columnMo0800_0830 As Global.System.Data.DataColumn
        
        Private columnMo0830_0900 As Global.System.Data.DataColumn
        
        Private columnMo0900_0930 As Global.System.Data.DataColumn
        
        Private columnMo0930_1000 As Global.System.Data.DataColumn
        
        Private columnMo1000_1030 As Global.System.Data.DataColumn
        
        Private columnMo1030_1100 As Global.System.Data.DataColumn
        
        Private columnMo1100_1130 As Global.System.Data.DataColumn
        
        Private columnMo1130_1200 As Global.System.Data.DataColumn
        
        Private columnMo1200_1230 As Global.System.Data.DataColumn
        
        Private columnMo1230_1300 As Global.System.Data.DataColumn
        
        Private columnMo1300_1330 As Global.System.Data.DataColumn
        
        Private columnMo1330_1400 As Global.System.Data.DataColumn
        
        Private columnMo1400_1430 As Global.System.Data.DataColumn
        
        Private columnMo1430_1500 As Global.System.Data.DataColumn
        
        Private columnMo1500_1530 As Global.System.Data.DataColumn
        
        Private columnMo1530_1600 As Global.System.Data.DataColumn
        
        Private columnMo1600_1630 As Global.System.Data.DataColumn
        
        Private columnMo1630_1700 As Global.System.Data.DataColumn
        
        Private columnMo1700_1730 As Global.System.Data.DataColumn
        
        Private columnMo1730_1800 As Global.System.Data.DataColumn
        
        Private columnMo1800_1830 As Global.System.Data.DataColumn
        
        Private columnMo1830_1900 As Global.System.Data.DataColumn
        
        Private columnMo1900_1930 As Global.System.Data.DataColumn
        
        Private columnMo1930_2000 As Global.System.Data.DataColumn
        
        Private columnMo2000_2030 As Global.System.Data.DataColumn
        
        Private columnMo2030_2100 As Global.System.Data.DataColumn
        
        Private columnMo2100_2130 As Global.System.Data.DataColumn
        
        Private columnMo2130_2200 As Global.System.Data.DataColumn
        
        Private columnMo2200_2230 As Global.System.Data.DataColumn
        
        Private columnMo2230_2300 As Global.System.Data.DataColumn
        
        Private columnMo2300_2330 As Global.System.Data.DataColumn
        
        Private columnMo2330_2400 As Global.System.Data.DataColumn
        
        Private columnTu0000_0030 As Global.System.Data.DataColumn
        
        Private columnTu0030_0100 As Global.System.Data.DataColumn
        
        Private columnTu0100_0130 As Global.System.Data.DataColumn
        
        Private columnTu0130_0200 As Global.System.Data.DataColumn
        
        Private columnTu0200_0230 As Global.System.Data.DataColumn
        
        Private columnTu0230_0300 As Global.System.Data.DataColumn
        
        Private columnTu0300_0330 As Global.System.Data.DataColumn
        
        Private columnTu0330_0400 As Global.System.Data.DataColumn
        
        Private columnTu0400_0430 As Global.System.Data.DataColumn
        
        Private columnTu0430_0500 As Global.System.Data.DataColumn
        
        Private columnTu0500_0530 As Global.System.Data.DataColumn
        
        Private columnTu0530_0600 As Global.System.Data.DataColumn
        
        Private columnTu0600_0630 As Global.System.Data.DataColumn
        
        Private columnTu0630_0700 As Global.System.Data.DataColumn
        
        Private columnTu0700_0730 As Global.System.Data.DataColumn
        
        Private columnTu0730_0800 As Global.System.Data.DataColumn
        
        Private columnTu0800_0830 As Global.System.Data.DataColumn
        
        Private columnTu0830_0900 As Global.System.Data.DataColumn
        
        Private columnTu0900_0930 As Global.System.Data.DataColumn
        
        Private columnTu0930_1000 As Global.System.Data.DataColumn
        
        Private columnTu1000_1030 As Global.System.Data.DataColumn
        
        Private columnTu1030_1100 As Global.System.Data.DataColumn
        
        Private columnTu1100_1130 As Global.System.Data.DataColumn
        
        Private columnTu1130_1200 As Global.System.Data.DataColumn
        
        Private columnTu1200_1230 As Global.System.Data.DataColumn
        
        Private columnTu1230_1300 As Global.System.Data.DataColumn
        
        Private columnTu1300_1330 As Global.System.Data.DataColumn
        
        Private columnTu1330_1400 As Global.System.Data.DataColumn
        
        Private columnTu1400_1430 As Global.System.Data.DataColumn
        
        Private columnTu1430_1500 As Global.System.Data.DataColumn
        
        Private columnTu1500_1530 As Global.System.Data.DataColumn
        
        Private columnTu1530_1600 As Global.System.Data.DataColumn
        
        Private columnTu1600_1630 As Global.System.Data.DataColumn
        
        Private columnTu1630_1700 As Global.System.Data.DataColumn
        
        Private columnTu1700_1730 As Global.System.Data.DataColumn
        
        Private columnTu1730_1800 As Global.System.Data.DataColumn
        
        Private columnTu1800_1830 As Global.System.Data.DataColumn
        
        Private columnTu1830_1900 As Global.System.Data.DataColumn
        
        Private columnTu1900_1930 As Global.System.Data.DataColumn
        
        Private columnTu1930_2000 As Global.System.Data.DataColumn
        
        Private columnTu2000_2030 As Global.System.Data.DataColumn
        
        Private columnTu2030_2100 As Global.System.Data.DataColumn
        
        Private columnTu2100_2130 As Global.System.Data.DataColumn
        
        Private columnTu2130_2200 As Global.System.Data.DataColumn
        
        Private columnTu2200_2230 As Global.System.Data.DataColumn
        
        Private columnTu2230_2300 As Global.System.Data.DataColumn
        
        Private columnTu2300_2330 As Global.System.Data.DataColumn
        
        Private columnTu2330_2400 As Global.System.Data.DataColumn
        
        Private columnWe0000_0030 As Global.System.Data.DataColumn
        
        Private columnWe0030_0100 As Global.System.Data.DataColumn
        
        Private columnWe0100_0130 As Global.System.Data.DataColumn
        
        Private columnWe0130_0200 As Global.System.Data.DataColumn
        
        Private columnWe0200_0230 As Global.System.Data.DataColumn
        
        Private columnWe0230_0300 As Global.System.Data.DataColumn
        
        Private columnWe0300_0330 As Global.System.Data.DataColumn
        
        Private columnWe0330_0400 As Global.System.Data.DataColumn
        
        Private columnWe0400_0430 As Global.System.Data.DataColumn
        
        Private columnWe0430_0500 As Global.System.Data.DataColumn
        
        Private columnWe0500_0530 As Global.System.Data.DataColumn
        
        Private columnWe0530_0600 As Global.System.Data.DataColumn
        
        Private columnWe0600_0630 As Global.System.Data.DataColumn
        
        Private columnWe0630_0700 As Global.System.Data.DataColumn
        
        Private columnWe0700_0730 As Global.System.Data.DataColumn
        
        Private columnWe0730_0800 As Global.System.Data.DataColumn
        
        Private columnWe0800_0830 As Global.System.Data.DataColumn
        
        Private columnWe0830_0900 As Global.System.Data.DataColumn
        
        Private columnWe0900_0930 As Global.System.Data.DataColumn
        
        Private columnWe0930_1000 As Global.System.Data.DataColumn
        
        Private columnWe1000_1030 As Global.System.Data.DataColumn
        
        Private columnWe1030_1100 As Global.System.Data.DataColumn
        
        Private columnWe1100_1130 As Global.System.Data.DataColumn
        
        Private columnWe1130_1200 As Global.System.Data.DataColumn
        
        Private columnWe1200_1230 As Global.System.Data.DataColumn
        
        Private columnWe1230_1300 As Global.System.Data.DataColumn
        
        Private columnWe1300_1330 As Global.System.Data.DataColumn
        
        Private columnWe1330_1400 As Global.System.Data.DataColumn
        
        Private columnWe1400_1430 As Global.System.Data.DataColumn
        
        Private columnWe1430_1500 As Global.System.Data.DataColumn
        
        Private columnWe1500_1530 As Global.System.Data.DataColumn
        
        Private columnWe1530_1600 As Global.System.Data.DataColumn
        
        Private columnWe1600_1630 As Global.System.Data.DataColumn
        
        Private columnWe1630_1700 As Global.System.Data.DataColumn
        
        Private columnWe1700_1730 As Global.System.Data.DataColumn
        
        Private columnWe1730_1800 As Global.System.Data.DataColumn
        
        Private columnWe1800_1830 As Global.System.Data.DataColumn
        
        Private columnWe1830_1900 As Global.System.Data.DataColumn
        
        Private columnWe1900_1930 As Global.System.Data.DataColumn
        
        Private columnWe1930_2000 As Global.System.Data.DataColumn
        
        Private columnWe2000_2030 As Global.System.Data.DataColumn
        
        Private columnWe2030_2100 As Global.System.Data.DataColumn
        
        Private columnWe2100_2130 As Global.System.Data.DataColumn
        
        Private columnWe2130_2200 As Global.System.Data.DataColumn
        
        Private columnWe2200_2230 As Global.System.Data.DataColumn
        
        Private columnWe2230_2300 As Global.System.Data.DataColumn
        
        Private columnWe2300_2330 As Global.System.Data.DataColumn
        
        Private columnWe2330_2400 As Global.System.Data.DataColumn
        
        Private columnTh0000_0030 As Global.System.Data.DataColumn
        
        Private columnTh0030_0100 As Global.System.Data.DataColumn
        
        Private columnTh0100_0130 As Global.System.Data.DataColumn
        
        Private columnTh0130_0200 As Global.System.Data.DataColumn
        
        Private columnTh0200_0230 As Global.System.Data.DataColumn
        
        Private columnTh0230_0300 As Global.System.Data.DataColumn
        
        Private columnTh0300_0330 As Global.System.Data.DataColumn
        
        Private columnTh0330_0400 As Global.System.Data.DataColumn
        
        Private columnTh0400_0430 As Global.System.Data.DataColumn
        
        Private columnTh0430_0500 As Global.System.Data.DataColumn
        
        Private columnTh0500_0530 As Global.System.Data.DataColumn
        
        Private columnTh0530_0600 As Global.System.Data.DataColumn
        
        Private columnTh0600_0630 As Global.System.Data.DataColumn
        
        Private columnTh0630_0700 As Global.System.Data.DataColumn
        
        Private columnTh0700_0730 As Global.System.Data.DataColumn
        
        Private columnTh0730_0800 As Global.System.Data.DataColumn
        
        Private columnTh0800_0830 As Global.System.Data.DataColumn
        
        Private columnTh0830_0900 As Global.System.Data.DataColumn
        
        Private columnTh0900_0930 As Global.System.Data.DataColumn
        
        Private columnTh0930_1000 As Global.System.Data.DataColumn
        
        Private columnTh1000_1030 As Global.System.Data.DataColumn
        
        Private columnTh1030_1100 As Global.System.Data.DataColumn
        
        Private columnTh1100_1130 As Global.System.Data.DataColumn
        
        Private columnTh1130_1200 As Global.System.Data.DataColumn
        
        Private columnTh1200_1230 As Global.System.Data.DataColumn
        
        Private columnTh1230_1300 As Global.System.Data.DataColumn
        
        Private columnTh1300_1330 As Global.System.Data.DataColumn
        
        Private columnTh1330_1400 As Global.System.Data.DataColumn
        
        Private columnTh1400_1430 As Global.System.Data.DataColumn
        
        Private columnTh1430_1500 As Global.System.Data.DataColumn
        
        Private columnTh1500_1530 As Global.System.Data.DataColumn
        
        Private columnTh1530_1600 As Global.System.Data.DataColumn
        
        Private columnTh1600_1630 As Global.System.Data.DataColumn
        
        Private columnTh1630_1700 As Global.System.Data.DataColumn
        
        Private columnTh1700_1730 As Global.System.Data.DataColumn
        
        Private columnTh1730_1800 As Global.System.Data.DataColumn
        
        Private columnTh1800_1830 As Global.System.Data.DataColumn
        
        Private columnTh1830_1900 As Global.System.Data.DataColumn
        
        Private columnTh1900_1930 As Global.System.Data.DataColumn
        
        Private columnTh1930_2000 As Global.System.Data.DataColumn
        
        Private columnTh2000_2030 As Global.System.Data.DataColumn
        
        Private columnTh2030_2100 As Global.System.Data.DataColumn
        
        Private columnTh2100_2130 As Global.System.Data.DataColumn
        
        Private columnTh2130_2200 As Global.System.Data.DataColumn
        
        Private columnTh2200_2230 As Global.System.Data.DataColumn
        
        Private columnTh2230_2300 As Global.System.Data.DataColumn
        
        Private columnTh2300_2330 As Global.System.Data.DataColumn
        
        Private columnTh2330_2400 As Global.System.Data.DataColumn
        
        Private columnFr0000_0030 As Global.System.Data.DataColumn
        
        Private columnFr0030_0100 As Global.System.Data.DataColumn
        
        Private columnFr0100_0130 As Global.System.Data.DataColumn
        
        Private columnFr0130_0200 As Global.System.Data.DataColumn
        
        Private columnFr0200_0230 As Global.System.Data.DataColumn
        
        Private columnFr0230_0300 As Global.System.Data.DataColumn
        
        Private columnFr0300_0330 As Global.System.Data.DataColumn
        
        Private columnFr0330_0400 As Global.System.Data.DataColumn
        
        Private columnFr0400_0430 As Global.System.Data.DataColumn
        
        Private columnFr0430_0500 As Global.System.Data.DataColumn
        
        Private columnFr0500_0530 As Global.System.Data.DataColumn
        
        Private columnFr0530_0600 As Global.System.Data.DataColumn
        
        Private columnFr0600_0630 As Global.System.Data.DataColumn
        
        Private columnFr0630_0700 As Global.System.Data.DataColumn
        
        Private columnFr0700_0730 As Global.System.Data.DataColumn
        
        Private columnFr0730_0800 As Global.System.Data.DataColumn
        
        Private columnFr0800_0830 As Global.System.Data.DataColumn
        
        Private columnFr0830_0900 As Global.System.Data.DataColumn
        
        Private columnFr0900_0930 As Global.System.Data.DataColumn
        
        Private columnFr0930_1000 As Global.System.Data.DataColumn
        
        Private columnFr1000_1030 As Global.System.Data.DataColumn
        
        Private columnFr1030_1100 As Global.System.Data.DataColumn
        
        Private columnFr1100_1130 As Global.System.Data.DataColumn
        
        Private columnFr1130_1200 As Global.System.Data.DataColumn
        
        Private columnFr1200_1230 As Global.System.Data.DataColumn
        
        Private columnFr1230_1300 As Global.System.Data.DataColumn
        
        Private columnFr1300_1330 As Global.System.Data.DataColumn
        
        Private columnFr1330_1400 As Global.System.Data.DataColumn
        
        Private columnFr1400_1430 As Global.System.Data.DataColumn
        
        Private columnFr1430_1500 As Global.System.Data.DataColumn
        
        Private columnFr1500_1530 As Global.System.Data.DataColumn
        
        Private columnFr1530_1600 As Global.System.Data.DataColumn
        
        Private columnFr1600_1630 As Global.System.Data.DataColumn
        
        Private columnFr1630_1700 As Global.System.Data.DataColumn
        
        Private columnFr1700_1730 As Global.System.Data.DataColumn
        
        Private columnFr1730_1800 As Global.System.Data.DataColumn
        
        Private columnFr1800_1830 As Global.System.Data.DataColumn
        
        Private columnFr1830_1900 As Global.System.Data.DataColumn
        
        Private columnFr1900_1930 As Global.System.Data.DataColumn
        
        Private columnFr1930_2000 As Global.System.Data.DataColumn
        
        Private columnFr2000_2030 As Global.System.Data.DataColumn
        
        Private columnFr2030_2100 As Global.System.Data.DataColumn
        
        Private columnFr2100_2130 As Global.System.Data.DataColumn
        
        Private columnFr2130_2200 As Global.System.Data.DataColumn
        
        Private columnFr2200_2230 As Global.System.Data.DataColumn
        
        Private columnFr2230_2300 As Global.System.Data.DataColumn
        
        Private columnFr2300_2330 As Global.System.Data.DataColumn
        
        Private columnFr2330_2400 As Global.System.Data.DataColumn
        
        Private columnExpiryDate As Global.System.Data.DataColumn
        
        Private columnisActive As Global.System.Data.DataColumn
        
        Private columnUpdateAvailable As Global.System.Data.DataColumn
        
        Private columnSyncFrequency As Global.System.Data.DataColumn
        
        Private columnAccountType As Global.System.Data.DataColumn
        
        Private columnShowFeed As Global.System.Data.DataColumn
        
        Private columnFeedBGColor As Global.System.Data.DataColumn
        
        Private columnFeedTextColor As Global.System.Data.DataColumn
        
        Private columnFeedSpeed As Global.System.Data.DataColumn
        
        Private columnInitialProcess As Global.System.Data.DataColumn
        
        Private columnShowBanner As Global.System.Data.DataColumn
        
        Private columnFreeDemo As Global.System.Data.DataColumn
        
        Private columnDemoDaysUsed As Global.System.Data.DataColumn
        
        Private columnDemoExpiry As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "Location"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LocationIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLocationID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LocUniqueIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLocUniqueID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MacAddressColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMacAddress
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LocationNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLocationName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StatusColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnStatus
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LicensedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLicensed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property OrientationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOrientation
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BusinessNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBusinessName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Address1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddress1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Address2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAddress2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCity
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property StateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnState
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ZipColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnZip
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property CountryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCountry
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FaxColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFax
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property EmailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmail
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ContactPersonColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnContactPerson
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property HomePageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHomePage
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ShowRunAlertColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnShowRunAlert
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DriveForFoldersColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDriveForFolders
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MonitorStateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMonitorState
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LogTextDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLogTextData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DisplayedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDisplayed
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property RevenueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRevenue
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DialupUsernameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDialupUsername
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DialupPasswordColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDialupPassword
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property DialupNumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDialupNumber
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LastStatusDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastStatusDate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LastStatusTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLastStatusTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MinutesLastActiveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMinutesLastActive
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MondayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMonday
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TuesdayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTuesday
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property WednesdayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWednesday
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ThursdayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnThursday
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FridayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFriday
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SaturdayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSaturday
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property SundayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSunday
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sa0000_0030Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSa0000_0030
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sa0030_0100Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSa0030_0100
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sa0100_0130Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSa0100_0130
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sa0130_0200Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSa0130_0200
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sa0200_0230Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSa0200_0230
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sa0230_0300Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSa0230_0300
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sa0300_0330Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSa0300_0330
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sa0330_0400Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSa0330_0400
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sa0400_0430Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSa0400_0430
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sa0430_0500Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSa0430_0500
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Sa0500_0530Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSa0500_0530
            End Get
        End Property
        
        Public Event LocationRowChanging As LocationRowChangeEventHandler
        
        Public Event LocationRowChanged As LocationRowChangeEventHandler
        
        Public Event LocationRowDeleting As LocationRowChangeEventHandler
        
        Public Event LocationRowDeleted As LocationRowChangeEventHandler
        
    End Class
    
End Class
