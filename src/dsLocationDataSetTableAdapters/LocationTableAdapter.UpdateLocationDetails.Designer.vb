Namespace dsLocationDataSetTableAdapters
    
    Partial Public Class LocationTableAdapter
        Inherits Global.System.ComponentModel.Component
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.DataObjectMethodAttribute(Global.System.ComponentModel.DataObjectMethodType.Update, false),  _
         Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.TableAdapter")>  _
        Public Overloads Overridable Function UpdateLocationDetails( _
                    ByVal LocationID As Global.System.Nullable(Of Integer),  _
                    ByVal Host As String,  _
                    ByVal LocationName As String,  _
                    ByVal Licensed As Global.System.Nullable(Of Boolean),  _
                    ByVal AccountType As String,  _
                    ByVal ExpiryDate As Global.System.Nullable(Of Date),  _
                    ByVal isActive As Global.System.Nullable(Of Boolean),  _
                    ByVal UpdateAvailable As Global.System.Nullable(Of Boolean),  _
                    ByVal SyncFrequency As Global.System.Nullable(Of Integer),  _
                    ByVal Orientation As String,  _
                    ByVal BusinessName As String,  _
                    ByVal Address1 As String,  _
                    ByVal Address2 As String,  _
                    ByVal City As String,  _
                    ByVal State As String,  _
                    ByVal Zip As String,  _
                    ByVal Country As String,  _
                    ByVal Tel As String,  _
                    ByVal Fax As String,  _
                    ByVal Email As String,  _
                    ByVal ContactPerson As String,  _
                    ByVal ShowFeed As Global.System.Nullable(Of Boolean),  _
                    ByVal FeedBGColor As String,  _
                    ByVal FeedTextColor As String,  _
                    ByVal FeedFontType As String,  _
                    ByVal FeedFontStyle As String,  _
                    ByVal FeedSpeed As Global.System.Nullable(Of Integer),  _
                    ByVal HomePage As String,  _
                    ByVal ShowBanner As Global.System.Nullable(Of Boolean),  _
                    ByVal Monday As Global.System.Nullable(Of Boolean),  _
                    ByVal Tuesday As Global.System.Nullable(Of Boolean),  _
                    ByVal Wednesday As Global.System.Nullable(Of Boolean),  _
                    ByVal Thursday As Global.System.Nullable(Of Boolean),  _
                    ByVal Friday As Global.System.Nullable(Of Boolean),  _
                    ByVal Saturday As Global.System.Nullable(Of Boolean),  _
                    ByVal Sunday As Global.System.Nullable(Of Boolean),  _
                    ByVal Sa0000_0030 As Global.System.Nullable(Of Boolean),  _
                    ByVal Sa0030_0100 As Global.System.Nullable(Of Boolean),  _
                    ByVal Sa0100_0130 As Global.System.Nullable(Of Boolean),  _
                    ByVal Sa0130_0200 As Global.System.Nullable(Of Boolean),  _
                    ByVal Sa0200_0230 As Global.System.Nullable(Of Boolean),  _
                    ByVal Sa0230_0300 As Global.System.Nullable(Of Boolean),  _
                    ByVal Sa0300_0330 As Global.System.Nullable(Of Boolean),  _
                    ByVal Sa0330_0400 As Global.System.Nullable(Of Boolean),  _
                    ByVal Sa0400_0430 As Global.System.Nullable(Of Boolean),  _
                    ByVal Sa0430_0500 As Global.System.Nullable(Of Boolean),  _
                    ByVal Sa0500_0530 As Global.System.Nullable(Of Boolean),  _
                    ByVal Sa0530_0600 As Global.System.Nullable(Of Boolean),  _
                    ByVal Sa0600_0630 As Global.System.Nullable(Of Boolean),  _
                    ByVal Sa0630_0700 As Global.System.Nullable(Of Boolean),  _
                    ByVal Sa0700_0730 As Global.System.Nullable(Of Boolean),  _
                    ByVal Sa0730_0800 As Global.System.Nullable(Of Boolean),  _
                    ByVal Sa0800_0830 As Global.System.Nullable(Of Boolean),  _
                    ByVal Sa0830_0900 As Global.System.Nullable(Of Boolean),  _
                    ByVal Sa0900_0930 As Global.System.Nullable(Of Boolean),  _
                    ByVal Sa0930_1000 As Global.System.Nullable(Of Boolean),  _
                    ByVal Sa1000_1030 As Global.System.Nullable(Of Boolean),  _
                    ByVal Sa1030_1100 As Global.System.Nullable(Of Boolean),  _
                    ByVal Sa1100_1130 As Global.System.Nullable(Of Boolean),  _
                    ByVal Sa1130_1200 As Global.System.Nullable(Of Boolean),  _
                    ByVal Sa1200_1230 As Global.System.Nullable(Of Boolean),  _
                    ByVal Sa1230_1300 As Global.System.Nullable(Of Boolean),  _
                    ByVal Sa1300_1330 As Global.System.Nullable(Of Boolean),  _
                    ByVal Sa1330_1400 As Global.System.Nullable(Of Boolean),  _
                    ByVal Sa1400_1430 As Global.System.Nullable(Of Boolean),  _
                    ByVal Sa1430_1500 As Global.System.Nullable(Of Boolean),  _
                    ByVal Sa1500_1530 As Global.System.Nullable(Of Boolean),  _
                    ByVal Sa1530_1600 As Global.System.Nullable(Of Boolean),  _
                    ByVal Sa1600_1630 As Global.System.Nullable(Of Boolean),  _
                    ByVal Sa1630_1700 As Global.System.Nullable(Of Boolean),  _
                    ByVal Sa1700_1730 As Global.System.Nullable(Of Boolean),  _
                    ByVal Sa1730_1800 As Global.System.Nullable(Of Boolean),  _
                    ByVal Sa1800_1830 As Global.System.Nullable(Of Boolean),  _
                    ByVal Sa1830_1900 As Global.System.Nullable(Of Boolean),  _
                    ByVal Sa1900_1930 As Global.System.Nullable(Of Boolean),  _
                    ByVal Sa1930_2000 As Global.System.Nullable(Of Boolean),  _
                    ByVal Sa2000_2030 As Global.System.Nullable(Of Boolean),  _
                    ByVal Sa2030_2100 As Global.System.Nullable(Of Boolean),  _
                    ByVal Sa2100_2130 As Global.System.Nullable(Of Boolean),  _
                    ByVal Sa2130_2200 As Global.System.Nullable(Of Boolean),  _
                    ByVal Sa2200_2230 As Global.System.Nullable(Of Boolean),  _
                    ByVal Sa2230_2300 As Global.System.Nullable(Of Boolean),  _
                    ByVal Sa2300_2330 As Global.System.Nullable(Of Boolean),  _
                    ByVal Sa2330_2400 As Global.System.Nullable(Of Boolean),  _
                    ByVal Su0000_0030 As Global.System.Nullable(Of Boolean),  _
                    ByVal Su0030_0100 As Global.System.Nullable(Of Boolean),  _
                    ByVal Su0100_0130 As Global.System.Nullable(Of Boolean),  _
                    ByVal Su0130_0200 As Global.System.Nullable(Of Boolean),  _
                    ByVal Su0200_0230 As Global.System.Nullable(Of Boolean),  _
                    ByVal Su0230_0300 As Global.System.Nullable(Of Boolean),  _
                    ByVal Su0300_0330 As Global.System.Nullable(Of Boolean),  _
                    ByVal Su0330_0400 As Global.System.Nullable(Of Boolean),  _
                    ByVal Su0400_0430 As Global.System.Nullable(Of Boolean),  _
                    ByVal Su0430_0500 As Global.System.Nullable(Of Boolean),  _
                    ByVal Su0500_0530 As Global.System.Nullable(Of Boolean),  _
                    ByVal Su0530_0600 As Global.System.Nullable(Of Boolean),  _
                    ByVal Su0600_0630 As Global.System.Nullable(Of Boolean),  _
                    ByVal Su0630_0700 As Global.System.Nullable(Of Boolean),  _
                    ByVal Su0700_0730 As Global.System.Nullable(Of Boolean),  _
                    ByVal Su0730_0800 As Global.System.Nullable(Of Boolean),  _
                    ByVal Su0800_0830 As Global.System.Nullable(Of Boolean),  _
                    ByVal Su0830_0900 As Global.System.Nullable(Of Boolean),  _
                    ByVal Su0900_0930 As Global.System.Nullable(Of Boolean),  _
                    ByVal Su0930_1000 As Global.System.Nullable(Of Boolean),  _
                    ByVal Su1000_1030 As Global.System.Nullable(Of Boolean),  _
                    ByVal Su1030_1100 As Global.System.Nullable(Of Boolean),  _
                    ByVal Su1100_1130 As Global.System.Nullable(Of Boolean),  _
                    ByVal Su1130_1200 As Global.System.Nullable(Of Boolean),  _
                    ByVal Su1200_1230 As Global.System.Nullable(Of Boolean),  _
                    ByVal Su1230_1300 As Global.System.Nullable(Of Boolean),  _
                    ByVal Su1300_1330 As Global.System.Nullable(Of Boolean),  _
                    ByVal Su1330_1400 As Global.System.Nullable(Of Boolean),  _
                    ByVal Su1400_1430 As Global.System.Nullable(Of Boolean),  _
                    ByVal Su1430_1500 As Global.System.Nullable(Of Boolean),  _
                    ByVal Su1500_1530 As Global.System.Nullable(Of Boolean),  _
                    ByVal Su1530_1600 As Global.System.Nullable(Of Boolean),  _
                    ByVal Su1600_1630 As Global.System.Nullable(Of Boolean),  _
                    ByVal Su1630_1700 As Global.System.Nullable(Of Boolean),  _
                    ByVal Su1700_1730 As Global.System.Nullable(Of Boolean),  _
                    ByVal Su1730_1800 As Global.System.Nullable(Of Boolean),  _
                    ByVal Su1800_1830 As Global.System.Nullable(Of Boolean),  _
                    ByVal Su1830_1900 As Global.System.Nullable(Of Boolean),  _
                    ByVal Su1900_1930 As Global.System.Nullable(Of Boolean),  _
                    ByVal Su1930_2000 As Global.System.Nullable(Of Boolean),  _
                    ByVal Su2000_2030 As Global.System.Nullable(Of Boolean),  _
                    ByVal Su2030_2100 As Global.System.Nullable(Of Boolean),  _
                    ByVal Su2100_2130 As Global.System.Nullable(Of Boolean),  _
                    ByVal Su2130_2200 As Global.System.Nullable(Of Boolean),  _
                    ByVal Su2200_2230 As Global.System.Nullable(Of Boolean),  _
                    ByVal Su2230_2300 As Global.System.Nullable(Of Boolean),  _
                    ByVal Su2300_2330 As Global.System.Nullable(Of Boolean),  _
                    ByVal Su2330_2400 As Global.System.Nullable(Of Boolean),  _
                    ByVal Mo0000_0030 As Global.System.Nullable(Of Boolean),  _
                    ByVal Mo0030_0100 As Global.System.Nullable(Of Boolean),  _
                    ByVal Mo0100_0130 As Global.System.Nullable(Of Boolean),  _
                    ByVal Mo0130_0200 As Global.System.Nullable(Of Boolean),  _
                    ByVal Mo0200_0230 As Global.System.Nullable(Of Boolean),  _
                    ByVal Mo0230_0300 As Global.System.Nullable(Of Boolean),  _
                    ByVal Mo0300_0330 As Global.System.Nullable(Of Boolean),  _
                    ByVal Mo0330_0400 As Global.System.Nullable(Of Boolean),  _
                    ByVal Mo0400_0430 As Global.System.Nullable(Of Boolean),  _
                    ByVal Mo0430_0500 As Global.System.Nullable(Of Boolean),  _
                    ByVal Mo0500_0530 As Global.System.Nullable(Of Boolean),  _
                    ByVal Mo0530_0600 As Global.System.Nullable(Of Boolean),  _
                    ByVal Mo0600_0630 As Global.System.Nullable(Of Boolean),  _
                    ByVal Mo0630_0700 As Global.System.Nullable(Of Boolean),  _
                    ByVal Mo0700_0730 As Global.System.Nullable(Of Boolean),  _
                    ByVal Mo0730_0800 As Global.System.Nullable(Of Boolean),  _
                    ByVal Mo0800_0830 As Global.System.Nullable(Of Boolean),  _
                    ByVal Mo0830_0900 As Global.System.Nullable(Of Boolean),  _
                    ByVal Mo0900_0930 As Global.System.Nullable(Of Boolean),  _
                    ByVal Mo0930_1000 As Global.System.Nullable(Of Boolean),  _
                    ByVal Mo1000_1030 As Global.System.Nullable(Of Boolean),  _
                    ByVal Mo1030_1100 As Global.System.Nullable(Of Boolean),  _
                    ByVal Mo1100_1130 As Global.System.Nullable(Of Boolean),  _
                    ByVal Mo1130_1200 As Global.System.Nullable(Of Boolean),  _
                    ByVal Mo1200_1230 As Global.System.Nullable(Of Boolean),  _
                    ByVal Mo1230_1300 As Global.System.Nullable(Of Boolean),  _
                    ByVal Mo1300_1330 As Global.System.Nullable(Of Boolean),  _
                    ByVal Mo1330_1400 As Global.System.Nullable(Of Boolean),  _
                    ByVal Mo1400_1430 As Global.System.Nullable(Of Boolean),  _
                    ByVal Mo1430_1500 As Global.System.Nullable(Of Boolean),  _
                    ByVal Mo1500_1530 As Global.System.Nullable(Of Boolean),  _
                    ByVal Mo1530_1600 As Global.System.Nullable(Of Boolean),  _
                    ByVal Mo1600_1630 As Global.System.Nullable(Of Boolean),  _
                    ByVal Mo1630_1700 As Global.System.Nullable(Of Boolean),  _
                    ByVal Mo1700_1730 As Global.System.Nullable(Of Boolean),  _
                    ByVal Mo1730_1800 As Global.System.Nullable(Of Boolean),  _
                    ByVal Mo1800_1830 As Global.System.Nullable(Of Boolean),  _
                    ByVal Mo1830_1900 As Global.System.Nullable(Of Boolean),  _
                    ByVal Mo1900_1930 As Global.System.Nullable(Of Boolean),  _
                    ByVal Mo1930_2000 As Global.System.Nullable(Of Boolean),  _
                    ByVal Mo2000_2030 As Global.System.Nullable(Of Boolean),  _
                    ByVal Mo2030_2100 As Global.System.Nullable(Of Boolean),  _
                    ByVal Mo2100_2130 As Global.System.Nullable(Of Boolean),  _
                    ByVal Mo2130_2200 As Global.System.Nullable(Of Boolean),  _
                    ByVal Mo2200_2230 As Global.System.Nullable(Of Boolean),  _
                    ByVal Mo2230_2300 As Global.System.Nullable(Of Boolean),  _
                    ByVal Mo2300_2330 As Global.System.Nullable(Of Boolean),  _
                    ByVal Mo2330_2400 As Global.System.Nullable(Of Boolean),  _
                    ByVal Tu0000_0030 As Global.System.Nullable(Of Boolean),  _
                    ByVal Tu0030_0100 As Global.System.Nullable(Of Boolean),  _
                    ByVal Tu0100_0130 As Global.System.Nullable(Of Boolean),  _
                    ByVal Tu0130_0200 As Global.System.Nullable(Of Boolean),  _
                    ByVal Tu0200_0230 As Global.System.Nullable(Of Boolean),  _
                    ByVal Tu0230_0300 As Global.System.Nullable(Of Boolean),  _
                    ByVal Tu0300_0330 As Global.System.Nullable(Of Boolean),  _
                    ByVal Tu0330_0400 As Global.System.Nullable(Of Boolean),  _
                    ByVal Tu0400_0430 As Global.System.Nullable(Of Boolean),  _
                    ByVal Tu0430_0500 As Global.System.Nullable(Of Boolean),  _
                    ByVal Tu0500_0530 As Global.System.Nullable(Of Boolean),  _
                    ByVal Tu0530_0600 As Global.System.Nullable(Of Boolean),  _
                    ByVal Tu0600_0630 As Global.System.Nullable(Of Boolean),  _
                    ByVal Tu0630_0700 As Global.System.Nullable(Of Boolean),  _
                    ByVal Tu0700_0730 As Global.System.Nullable(Of Boolean),  _
                    ByVal Tu0730_0800 As Global.System.Nullable(Of Boolean),  _
                    ByVal Tu0800_0830 As Global.System.Nullable(Of Boolean),  _
                    ByVal Tu0830_0900 As Global.System.Nullable(Of Boolean),  _
                    ByVal Tu0900_0930 As Global.System.Nullable(Of Boolean),  _
                    ByVal Tu0930_1000 As Global.System.Nullable(Of Boolean),  _
                    ByVal Tu1000_1030 As Global.System.Nullable(Of Boolean),  _
                    ByVal Tu1030_1100 As Global.System.Nullable(Of Boolean),  _
                    ByVal Tu1100_1130 As Global.System.Nullable(Of Boolean),  _
                    ByVal Tu1130_1200 As Global.System.Nullable(Of Boolean),  _
                    ByVal Tu1200_1230 As Global.System.Nullable(Of Boolean),  _
                    ByVal Tu1230_1300 As Global.System.Nullable(Of Boolean),  _
                    ByVal Tu1300_1330 As Global.System.Nullable(Of Boolean),  _
                    ByVal Tu1330_1400 As Global.System.Nullable(Of Boolean),  _
                    ByVal Tu1400_1430 As Global.System.Nullable(Of Boolean),  _
                    ByVal Tu1430_1500 As Global.System.Nullable(Of Boolean),  _
                    ByVal Tu1500_1530 As Global.System.Nullable(Of Boolean),  _
                    ByVal Tu1530_1600 As Global.System.Nullable(Of Boolean),  _
                    ByVal Tu1600_1630 As Global.System.Nullable(Of Boolean),  _
                    ByVal Tu1630_1700 As Global.System.Nullable(Of Boolean),  _
                    ByVal Tu1700_1730 As Global.System.Nullable(Of Boolean),  _
                    ByVal Tu1730_1800 As Global.System.Nullable(Of Boolean),  _
                    ByVal Tu1800_1830 As Global.System.Nullable(Of Boolean),  _
                    ByVal Tu1830_1900 As Global.System.Nullable(Of Boolean),  _
                    ByVal Tu1900_1930 As Global.System.Nullable(Of Boolean),  _
                    ByVal Tu1930_2000 As Global.System.Nullable(Of Boolean),  _
                    ByVal Tu2000_2030 As Global.System.Nullable(Of Boolean),  _
                    ByVal Tu2030_2100 As Global.System.Nullable(Of Boolean),  _
                    ByVal Tu2100_2130 As Global.System.Nullable(Of Boolean),  _
                    ByVal Tu2130_2200 As Global.System.Nullable(Of Boolean),  _
                    ByVal Tu2200_2230 As Global.System.Nullable(Of Boolean),  _
                    ByVal Tu2230_2300 As Global.System.Nullable(Of Boolean),  _
                    ByVal Tu2300_2330 As Global.System.Nullable(Of Boolean),  _
                    ByVal Tu2330_2400 As Global.System.Nullable(Of Boolean),  _
                    ByVal We0000_0030 As Global.System.Nullable(Of Boolean),  _
                    ByVal We0030_0100 As Global.System.Nullable(Of Boolean),  _
                    ByVal We0100_0130 As Global.System.Nullable(Of Boolean),  _
                    ByVal We0130_0200 As Global.System.Nullable(Of Boolean),  _
                    ByVal We0200_0230 As Global.System.Nullable(Of Boolean),  _
                    ByVal We0230_0300 As Global.System.Nullable(Of Boolean),  _
                    ByVal We0300_0330 As Global.System.Nullable(Of Boolean),  _
                    ByVal We0330_0400 As Global.System.Nullable(Of Boolean),  _
                    ByVal We0400_0430 As Global.System.Nullable(Of Boolean),  _
                    ByVal We0430_0500 As Global.System.Nullable(Of Boolean),  _
                    ByVal We0500_0530 As Global.System.Nullable(Of Boolean),  _
                    ByVal We0530_0600 As Global.System.Nullable(Of Boolean),  _
                    ByVal We0600_0630 As Global.System.Nullable(Of Boolean),  _
                    ByVal We0630_0700 As Global.System.Nullable(Of Boolean),  _
                    ByVal We0700_0730 As Global.System.Nullable(Of Boolean),  _
                    ByVal We0730_0800 As Global.System.Nullable(Of Boolean),  _
                    ByVal We0800_0830 As Global.System.Nullable(Of Boolean),  _
                    ByVal We0830_0900 As Global.System.Nullable(Of Boolean),  _
                    ByVal We0900_0930 As Global.System.Nullable(Of Boolean),  _
                    ByVal We0930_1000 As Global.System.Nullable(Of Boolean),  _
                    ByVal We1000_1030 As Global.System.Nullable(Of Boolean),  _
                    ByVal We1030_1100 As Global.System.Nullable(Of Boolean),  _
                    ByVal We1100_1130 As Global.System.Nullable(Of Boolean),  _
                    ByVal We1130_1200 As Global.System.Nullable(Of Boolean),  _
                    ByVal We1200_1230 As Global.System.Nullable(Of Boolean),  _
                    ByVal We1230_1300 As Global.System.Nullable(Of Boolean),  _
                    ByVal We1300_1330 As Global.System.Nullable(Of Boolean),  _
                    ByVal We1330_1400 As Global.System.Nullable(Of Boolean),  _
                    ByVal We1400_1430 As Global.System.Nullable(Of Boolean),  _
                    ByVal We1430_1500 As Global.System.Nullable(Of Boolean),  _
                    ByVal We1500_1530 As Global.System.Nullable(Of Boolean),  _
                    ByVal We1530_1600 As Global.System.Nullable(Of Boolean),  _
                    ByVal We1600_1630 As Global.System.Nullable(Of Boolean),  _
                    ByVal We1630_1700 As Global.System.Nullable(Of Boolean),  _
                    ByVal We1700_1730 As Global.System.Nullable(Of Boolean),  _
                    ByVal We1730_1800 As Global.System.Nullable(Of Boolean),  _
                    ByVal We1800_1830 As Global.System.Nullable(Of Boolean),  _
                    ByVal We1830_1900 As Global.System.Nullable(Of Boolean),  _
                    ByVal We1900_1930 As Global.System.Nullable(Of Boolean),  _
                    ByVal We1930_2000 As Global.System.Nullable(Of Boolean),  _
                    ByVal We2000_2030 As Global.System.Nullable(Of Boolean),  _
                    ByVal We2030_2100 As Global.System.Nullable(Of Boolean),  _
                    ByVal We2100_2130 As Global.System.Nullable(Of Boolean),  _
                    ByVal We2130_2200 As Global.System.Nullable(Of Boolean),  _
                    ByVal We2200_2230 As Global.System.Nullable(Of Boolean),  _
                    ByVal We2230_2300 As Global.System.Nullable(Of Boolean),  _
                    ByVal We2300_2330 As Global.System.Nullable(Of Boolean),  _
                    ByVal We2330_2400 As Global.System.Nullable(Of Boolean),  _
                    ByVal Th0000_0030 As Global.System.Nullable(Of Boolean),  _
                    ByVal Th0030_0100 As Global.System.Nullable(Of Boolean),  _
                    ByVal Th0100_0130 As Global.System.Nullable(Of Boolean),  _
                    ByVal Th0130_0200 As Global.System.Nullable(Of Boolean),  _
                    ByVal Th0200_0230 As Global.System.Nullable(Of Boolean),  _
                    ByVal Th0230_0300 As Global.System.Nullable(Of Boolean),  _
                    ByVal Th0300_0330 As Global.System.Nullable(Of Boolean),  _
                    ByVal Th0330_0400 As Global.System.Nullable(Of Boolean),  _
                    ByVal Th0400_0430 As Global.System.Nullable(Of Boolean),  _
                    ByVal Th0430_0500 As Global.System.Nullable(Of Boolean),  _
                    ByVal Th0500_0530 As Global.System.Nullable(Of Boolean),  _
                    ByVal Th0530_0600 As Global.System.Nullable(Of Boolean),  _
                    ByVal Th0600_0630 As Global.System.Nullable(Of Boolean),  _
                    ByVal Th0630_0700 As Global.System.Nullable(Of Boolean),  _
                    ByVal Th0700_0730 As Global.System.Nullable(Of Boolean),  _
                    ByVal Th0730_0800 As Global.System.Nullable(Of Boolean),  _
                    ByVal Th0800_0830 As Global.System.Nullable(Of Boolean),  _
                    ByVal Th0830_0900 As Global.System.Nullable(Of Boolean),  _
                    ByVal Th0900_0930 As Global.System.Nullable(Of Boolean),  _
                    ByVal Th0930_1000 As Global.System.Nullable(Of Boolean),  _
                    ByVal Th1000_1030 As Global.System.Nullable(Of Boolean),  _
                    ByVal Th1030_1100 As Global.System.Nullable(Of Boolean),  _
                    ByVal Th1100_1130 As Global.System.Nullable(Of Boolean),  _
                    ByVal Th1130_1200 As Global.System.Nullable(Of Boolean),  _
                    ByVal Th1200_1230 As Global.System.Nullable(Of Boolean),  _
                    ByVal Th1230_1300 As Global.System.Nullable(Of Boolean),  _
                    ByVal Th1300_1330 As Global.System.Nullable(Of Boolean),  _
                    ByVal Th1330_1400 As Global.System.Nullable(Of Boolean),  _
                    ByVal Th1400_1430 As Global.System.Nullable(Of Boolean),  _
                    ByVal Th1430_1500 As Global.System.Nullable(Of Boolean),  _
                    ByVal Th1500_1530 As Global.System.Nullable(Of Boolean),  _
                    ByVal Th1530_1600 As Global.System.Nullable(Of Boolean),  _
                    ByVal Th1600_1630 As Global.System.Nullable(Of Boolean),  _
                    ByVal Th1630_1700 As Global.System.Nullable(Of Boolean),  _
                    ByVal Th1700_1730 As Global.System.Nullable(Of Boolean),  _
                    ByVal Th1730_1800 As Global.System.Nullable(Of Boolean),  _
                    ByVal Th1800_1830 As Global.System.Nullable(Of Boolean),  _
                    ByVal Th1830_1900 As Global.System.Nullable(Of Boolean),  _
                    ByVal Th1900_1930 As Global.System.Nullable(Of Boolean),  _
                    ByVal Th1930_2000 As Global.System.Nullable(Of Boolean),  _
                    ByVal Th2000_2030 As Global.System.Nullable(Of Boolean),  _
                    ByVal Th2030_2100 As Global.System.Nullable(Of Boolean),  _
                    ByVal Th2100_2130 As Global.System.Nullable(Of Boolean),  _
                    ByVal Th2130_2200 As Global.System.Nullable(Of Boolean),  _
                    ByVal Th2200_2230 As Global.System.Nullable(Of Boolean),  _
                    ByVal Th2230_2300 As Global.System.Nullable(Of Boolean),  _
                    ByVal Th2300_2330 As Global.System.Nullable(Of Boolean),  _
                    ByVal Th2330_2400 As Global.System.Nullable(Of Boolean),  _
                    ByVal Fr0000_0030 As Global.System.Nullable(Of Boolean),  _
                    ByVal Fr0030_0100 As Global.System.Nullable(Of Boolean),  _
                    ByVal Fr0100_0130 As Global.System.Nullable(Of Boolean),  _
                    ByVal Fr0130_0200 As Global.System.Nullable(Of Boolean),  _
                    ByVal Fr0200_0230 As Global.System.Nullable(Of Boolean),  _
                    ByVal Fr0230_0300 As Global.System.Nullable(Of Boolean),  _
                    ByVal Fr0300_0330 As Global.System.Nullable(Of Boolean),  _
                    ByVal Fr0330_0400 As Global.System.Nullable(Of Boolean),  _
                    ByVal Fr0400_0430 As Global.System.Nullable(Of Boolean),  _
                    ByVal Fr0430_0500 As Global.System.Nullable(Of Boolean),  _
                    ByVal Fr0500_0530 As Global.System.Nullable(Of Boolean),  _
                    ByVal Fr0530_0600 As Global.System.Nullable(Of Boolean),  _
                    ByVal Fr0600_0630 As Global.System.Nullable(Of Boolean),  _
                    ByVal Fr0630_0700 As Global.System.Nullable(Of Boolean),  _
                    ByVal Fr0700_0730 As Global.System.Nullable(Of Boolean),  _
                    ByVal Fr0730_0800 As Global.System.Nullable(Of Boolean),  _
                    ByVal Fr0800_0830 As Global.System.Nullable(Of Boolean),  _
                    ByVal Fr0830_0900 As Global.System.Nullable(Of Boolean),  _
                    ByVal Fr0900_0930 As Global.System.Nullable(Of Boolean),  _
                    ByVal Fr0930_1000 As Global.System.Nullable(Of Boolean),  _
                    ByVal Fr1000_1030 As Global.System.Nullable(Of Boolean),  _
                    ByVal Fr1030_1100 As Global.System.Nullable(Of Boolean),  _
                    ByVal Fr1100_1130 As Global.System.Nullable(Of Boolean),  _
                    ByVal Fr1130_1200 As Global.System.Nullable(Of Boolean),  _
                    ByVal Fr1200_1230 As Global.System.Nullable(Of Boolean),  _
                    ByVal Fr1230_1300 As Global.System.Nullable(Of Boolean),  _
                    ByVal Fr1300_1330 As Global.System.Nullable(Of Boolean),  _
                    ByVal Fr1330_1400 As Global.System.Nullable(Of Boolean),  _
                    ByVal Fr1400_1430 As Global.System.Nullable(Of Boolean),  _
                    ByVal Fr1430_1500 As Global.System.Nullable(Of Boolean),  _
                    ByVal Fr1500_1530 As Global.System.Nullable(Of Boolean),  _
                    ByVal Fr1530_1600 As Global.System.Nullable(Of Boolean),  _
                    ByVal Fr1600_1630 As Global.System.Nullable(Of Boolean),  _
                    ByVal Fr1630_1700 As Global.System.Nullable(Of Boolean),  _
                    ByVal Fr1700_1730 As Global.System.Nullable(Of Boolean),  _
                    ByVal Fr1730_1800 As Global.System.Nullable(Of Boolean),  _
                    ByVal Fr1800_1830 As Global.System.Nullable(Of Boolean),  _
                    ByVal Fr1830_1900 As Global.System.Nullable(Of Boolean),  _
                    ByVal Fr1900_1930 As Global.System.Nullable(Of Boolean),  _
                    ByVal Fr1930_2000 As Global.System.Nullable(Of Boolean),  _
                    ByVal Fr2000_2030 As Global.System.Nullable(Of Boolean),  _
                    ByVal Fr2030_2100 As Global.System.Nullable(Of Boolean),  _
                    ByVal Fr2100_2130 As Global.System.Nullable(Of Boolean),  _
                    ByVal Fr2130_2200 As Global.System.Nullable(Of Boolean),  _
                    ByVal Fr2200_2230 As Global.System.Nullable(Of Boolean),  _
                    ByVal Fr2230_2300 As Global.System.Nullable(Of Boolean),  _
                    ByVal Fr2300_2330 As Global.System.Nullable(Of Boolean),  _
                    ByVal Fr2330_2400 As Global.System.Nullable(Of Boolean),  _
                    ByVal RebootTime As Global.System.Nullable(Of Integer),  _
                    ByVal RebootMo As Global.System.Nullable(Of Boolean),  _
                    ByVal RebootTu As Global.System.Nullable(Of Boolean),  _
                    ByVal RebootWe As Global.System.Nullable(Of Boolean),  _
                    ByVal RebootTh As Global.System.Nullable(Of Boolean),  _
                    ByVal RebootFr As Global.System.Nullable(Of Boolean),  _
                    ByVal RebootSa As Global.System.Nullable(Of Boolean),  _
                    ByVal RebootSu As Global.System.Nullable(Of Boolean)) As Integer
            Dim command As Global.System.Data.SqlClient.SqlCommand = Me.CommandCollection(2)
            If (LocationID.HasValue = true) Then
                command.Parameters(1).Value = CType(LocationID.Value,Integer)
            Else
                command.Parameters(1).Value = Global.System.DBNull.Value
            End If
            If (Host Is Nothing) Then
                command.Parameters(2).Value = Global.System.DBNull.Value
            Else
                command.Parameters(2).Value = CType(Host,String)
            End If
            If (LocationName Is Nothing) Then
                command.Parameters(3).Value = Global.System.DBNull.Value
            Else
                command.Parameters(3).Value = CType(LocationName,String)
            End If
            If (Licensed.HasValue = true) Then
                command.Parameters(4).Value = CType(Licensed.Value,Boolean)
            Else
                command.Parameters(4).Value = Global.System.DBNull.Value
            End If
            If (AccountType Is Nothing) Then
                command.Parameters(5).Value = Global.System.DBNull.Value
            Else
                command.Parameters(5).Value = CType(AccountType,String)
            End If
            If (ExpiryDate.HasValue = true) Then
                command.Parameters(6).Value = CType(ExpiryDate.Value,Date)
            Else
                command.Parameters(6).Value = Global.System.DBNull.Value
            End If
            If (isActive.HasValue = true) Then
                command.Parameters(7).Value = CType(isActive.Value,Boolean)
            Else
                command.Parameters(7).Value = Global.System.DBNull.Value
            End If
            If (UpdateAvailable.HasValue = true) Then
                command.Parameters(8).Value = CType(UpdateAvailable.Value,Boolean)
            Else
                command.Parameters(8).Value = Global.System.DBNull.Value
            End If
            If (SyncFrequency.HasValue = true) Then
                command.Parameters(9).Value = CType(SyncFrequency.Value,Integer)
            Else
                command.Parameters(9).Value = Global.System.DBNull.Value
            End If
            If (Orientation Is Nothing) Then
                command.Parameters(10).Value = Global.System.DBNull.Value
            Else
                command.Parameters(10).Value = CType(Orientation,String)
            End If
            If (BusinessName Is Nothing) Then
                command.Parameters(11).Value = Global.System.DBNull.Value
            Else
                command.Parameters(11).Value = CType(BusinessName,String)
            End If
            If (Address1 Is Nothing) Then
                command.Parameters(12).Value = Global.System.DBNull.Value
            Else
                command.Parameters(12).Value = CType(Address1,String)
            End If
            If (Address2 Is Nothing) Then
                command.Parameters(13).Value = Global.System.DBNull.Value
            Else
                command.Parameters(13).Value = CType(Address2,String)
            End If
            If (City Is Nothing) Then
                command.Parameters(14).Value = Global.System.DBNull.Value
            Else
                command.Parameters(14).Value = CType(City,String)
            End If
            If (State Is Nothing) Then
                command.Parameters(15).Value = Global.System.DBNull.Value
            Else
                command.Parameters(15).Value = CType(State,String)
            End If
            If (Zip Is Nothing) Then
                command.Parameters(16).Value = Global.System.DBNull.Value
            Else
                command.Parameters(16).Value = CType(Zip,String)
            End If
            If (Country Is Nothing) Then
                command.Parameters(17).Value = Global.System.DBNull.Value
            Else
                command.Parameters(17).Value = CType(Country,String)
            End If
            If (Tel Is Nothing) Then
                command.Parameters(18).Value = Global.System.DBNull.Value
            Else
                command.Parameters(18).Value = CType(Tel,String)
            End If
            If (Fax Is Nothing) Then
                command.Parameters(19).Value = Global.System.DBNull.Value
            Else
                command.Parameters(19).Value = CType(Fax,String)
            End If
            If (Email Is Nothing) Then
                command.Parameters(20).Value = Global.System.DBNull.Value
            Else
                command.Parameters(20).Value = CType(Email,String)
            End If
            If (ContactPerson Is Nothing) Then
                command.Parameters(21).Value = Global.System.DBNull.Value
            Else
                command.Parameters(21).Value = CType(ContactPerson,String)
            End If
            If (ShowFeed.HasValue = true) Then
                command.Parameters(22).Value = CType(ShowFeed.Value,Boolean)
            Else
                command.Parameters(22).Value = Global.System.DBNull.Value
            End If
            If (FeedBGColor Is Nothing) Then
                command.Parameters(23).Value = Global.System.DBNull.Value
            Else
                command.Parameters(23).Value = CType(FeedBGColor,String)
            End If
            If (FeedTextColor Is Nothing) Then
                command.Parameters(24).Value = Global.System.DBNull.Value
            Else
                command.Parameters(24).Value = CType(FeedTextColor,String)
            End If
            If (FeedFontType Is Nothing) Then
                command.Parameters(25).Value = Global.System.DBNull.Value
            Else
                command.Parameters(25).Value = CType(FeedFontType,String)
            End If
            If (FeedFontStyle Is Nothing) Then
                command.Parameters(26).Value = Global.System.DBNull.Value
            Else
                command.Parameters(26).Value = CType(FeedFontStyle,String)
            End If
            If (FeedSpeed.HasValue = true) Then
                command.Parameters(27).Value = CType(FeedSpeed.Value,Integer)
            Else
                command.Parameters(27).Value = Global.System.DBNull.Value
            End If
            If (HomePage Is Nothing) Then
                command.Parameters(28).Value = Global.System.DBNull.Value
            Else
                command.Parameters(28).Value = CType(HomePage,String)
            End If
            If (ShowBanner.HasValue = true) Then
                command.Parameters(29).Value = CType(ShowBanner.Value,Boolean)
            Else
                command.Parameters(29).Value = Global.System.DBNull.Value
            End If
            If (Monday.HasValue = true) Then
                command.Parameters(30).Value = CType(Monday.Value,Boolean)
            Else
                command.Parameters(30).Value = Global.System.DBNull.Value
            End If
            If (Tuesday.HasValue = true) Then
                command.Parameters(31).Value = CType(Tuesday.Value,Boolean)
            Else
                command.Parameters(31).Value = Global.System.DBNull.Value
            End If
            If (Wednesday.HasValue = true) Then
                command.Parameters(32).Value = CType(Wednesday.Value,Boolean)
            Else
                command.Parameters(32).Value = Global.System.DBNull.Value
            End If
            If (Thursday.HasValue = true) Then
                command.Parameters(33).Value = CType(Thursday.Value,Boolean)
            Else
                command.Parameters(33).Value = Global.System.DBNull.Value
            End If
            If (Friday.HasValue = true) Then
                command.Parameters(34).Value = CType(Friday.Value,Boolean)
            Else
                command.Parameters(34).Value = Global.System.DBNull.Value
            End If
            If (Saturday.HasValue = true) Then
                command.Parameters(35).Value = CType(Saturday.Value,Boolean)
            Else
                command.Parameters(35).Value = Global.System.DBNull.Value
            End If
            If (Sunday.HasValue = true) Then
                command.Parameters(36).Value = CType(Sunday.Value,Boolean)
            Else
                command.Parameters(36).Value = Global.System.DBNull.Value
            End If
            If (Sa0000_0030.HasValue = true) Then
                command.Parameters(37).Value = CType(Sa0000_0030.Value,Boolean)
            Else
                command.Parameters(37).Value = Global.System.DBNull.Value
            End If
            If (Sa0030_0100.HasValue = true) Then
                command.Parameters(38).Value = CType(Sa0030_0100.Value,Boolean)
            Else
                command.Parameters(38).Value = Global.System.DBNull.Value
            End If
            If (Sa0100_0130.HasValue = true) Then
                command.Parameters(39).Value = CType(Sa0100_0130.Value,Boolean)
            Else
                command.Parameters(39).Value = Global.System.DBNull.Value
            End If
            If (Sa0130_0200.HasValue = true) Then
                command.Parameters(40).Value = CType(Sa0130_0200.Value,Boolean)
            Else
                command.Parameters(40).Value = Global.System.DBNull.Value
            End If
            If (Sa0200_0230.HasValue = true) Then
                command.Parameters(41).Value = CType(Sa0200_0230.Value,Boolean)
            Else
                command.Parameters(41).Value = Global.System.DBNull.Value
            End If
            If (Sa0230_0300.HasValue = true) Then
                command.Parameters(42).Value = CType(Sa0230_0300.Value,Boolean)
            Else
                command.Parameters(42).Value = Global.System.DBNull.Value
            End If
            If (Sa0300_0330.HasValue = true) Then
                command.Parameters(43).Value = CType(Sa0300_0330.Value,Boolean)
            Else
                command.Parameters(43).Value = Global.System.DBNull.Value
            End If
            If (Sa0330_0400.HasValue = true) Then
                command.Parameters(44).Value = CType(Sa0330_0400.Value,Boolean)
            Else
                command.Parameters(44).Value = Global.System.DBNull.Value
            End If
            If (Sa0400_0430.HasValue = true) Then
                command.Parameters(45).Value = CType(Sa0400_0430.Value,Boolean)
            Else
                command.Parameters(45).Value = Global.System.DBNull.Value
            End If
            If (Sa0430_0500.HasValue = true) Then
                command.Parameters(46).Value = CType(Sa0430_0500.Value,Boolean)
            Else
                command.Parameters(46).Value = Global.System.DBNull.Value
            End If
            If (Sa0500_0530.HasValue = true) Then
                command.Parameters(47).Value = CType(Sa0500_0530.Value,Boolean)
            Else
                command.Parameters(47).Value = Global.System.DBNull.Value
            End If
            If (Sa0530_0600.HasValue = true) Then
                command.Parameters(48).Value = CType(Sa0530_0600.Value,Boolean)
            Else
                command.Parameters(48).Value = Global.System.DBNull.Value
            End If
            If (Sa0600_0630.HasValue = true) Then
                command.Parameters(49).Value = CType(Sa0600_0630.Value,Boolean)
            Else
                command.Parameters(49).Value = Global.System.DBNull.Value
            End If
            If (Sa0630_0700.HasValue = true) Then
                command.Parameters(50).Value = CType(Sa0630_0700.Value,Boolean)
            Else
                command.Parameters(50).Value = Global.System.DBNull.Value
            End If
            If (Sa0700_0730.HasValue = true) Then
                command.Parameters(51).Value = CType(Sa0700_0730.Value,Boolean)
            Else
                command.Parameters(51).Value = Global.System.DBNull.Value
            End If
            If (Sa0730_0800.HasValue = true) Then
                command.Parameters(52).Value = CType(Sa0730_0800.Value,Boolean)
            Else
                command.Parameters(52).Value = Global.System.DBNull.Value
            End If
            If (Sa0800_0830.HasValue = true) Then
                command.Parameters(53).Value = CType(Sa0800_0830.Value,Boolean)
            Else
                command.Parameters(53).Value = Global.System.DBNull.Value
            End If
            If (Sa0830_0900.HasValue = true) Then
                command.Parameters(54).Value = CType(Sa0830_0900.Value,Boolean)
            Else
                command.Parameters(54).Value = Global.System.DBNull.Value
            End If
            If (Sa0900_0930.HasValue = true) Then
                command.Parameters(55).Value = CType(Sa0900_0930.Value,Boolean)
            Else
                command.Parameters(55).Value = Global.System.DBNull.Value
            End If
            If (Sa0930_1000.HasValue = true) Then
                command.Parameters(56).Value = CType(Sa0930_1000.Value,Boolean)
            Else
                command.Parameters(56).Value = Global.System.DBNull.Value
            End If
            If (Sa1000_1030.HasValue = true) Then
                command.Parameters(57).Value = CType(Sa1000_1030.Value,Boolean)
            Else
                command.Parameters(57).Value = Global.System.DBNull.Value
            End If
            If (Sa1030_1100.HasValue = true) Then
                command.Parameters(58).Value = CType(Sa1030_1100.Value,Boolean)
            Else
                command.Parameters(58).Value = Global.System.DBNull.Value
            End If
            If (Sa1100_1130.HasValue = true) Then
                command.Parameters(59).Value = CType(Sa1100_1130.Value,Boolean)
            Else
                command.Parameters(59).Value = Global.System.DBNull.Value
            End If
            If (Sa1130_1200.HasValue = true) Then
                command.Parameters(60).Value = CType(Sa1130_1200.Value,Boolean)
            Else
                command.Parameters(60).Value = Global.System.DBNull.Value
            End If
            If (Sa1200_1230.HasValue = true) Then
                command.Parameters(61).Value = CType(Sa1200_1230.Value,Boolean)
            Else
                command.Parameters(61).Value = Global.System.DBNull.Value
            End If
            If (Sa1230_1300.HasValue = true) Then
                command.Parameters(62).Value = CType(Sa1230_1300.Value,Boolean)
            Else
                command.Parameters(62).Value = Global.System.DBNull.Value
            End If
            If (Sa1300_1330.HasValue = true) Then
                command.Parameters(63).Value = CType(Sa1300_1330.Value,Boolean)
            Else
                command.Parameters(63).Value = Global.System.DBNull.Value
            End If
            If (Sa1330_1400.HasValue = true) Then
                command.Parameters(64).Value = CType(Sa1330_1400.Value,Boolean)
            Else
                command.Parameters(64).Value = Global.System.DBNull.Value
            End If
            If (Sa1400_1430.HasValue = true) Then
                command.Parameters(65).Value = CType(Sa1400_1430.Value,Boolean)
            Else
                command.Parameters(65).Value = Global.System.DBNull.Value
            End If
            If (Sa1430_1500.HasValue = true) Then
                command.Parameters(66).Value = CType(Sa1430_1500.Value,Boolean)
            Else
                command.Parameters(66).Value = Global.System.DBNull.Value
            End If
            If (Sa1500_1530.HasValue = true) Then
                command.Parameters(67).Value = CType(Sa1500_1530.Value,Boolean)
            Else
                command.Parameters(67).Value = Global.System.DBNull.Value
            End If
            If (Sa1530_1600.HasValue = true) Then
                command.Parameters(68).Value = CType(Sa1530_1600.Value,Boolean)
            Else
                command.Parameters(68).Value = Global.System.DBNull.Value
            End If
            If (Sa1600_1630.HasValue = true) Then
                command.Parameters(69).Value = CType(Sa1600_1630.Value,Boolean)
            Else
                command.Parameters(69).Value = Global.System.DBNull.Value
            End If
            If (Sa1630_1700.HasValue = true) Then
                command.Parameters(70).Value = CType(Sa1630_1700.Value,Boolean)
            Else
                command.Parameters(70).Value = Global.System.DBNull.Value
            End If
            If (Sa1700_1730.HasValue = true) Then
                command.Parameters(71).Value = CType(Sa1700_1730.Value,Boolean)
            Else
                command.Parameters(71).Value = Global.System.DBNull.Value
            End If
            If (Sa1730_1800.HasValue = true) Then
                command.Parameters(72).Value = CType(Sa1730_1800.Value,Boolean)
            Else
                command.Parameters(72).Value = Global.System.DBNull.Value
            End If
            If (Sa1800_1830.HasValue = true) Then
                command.Parameters(73).Value = CType(Sa1800_1830.Value,Boolean)
            Else
                command.Parameters(73).Value = Global.System.DBNull.Value
            End If
            If (Sa1830_1900.HasValue = true) Then
                command.Parameters(74).Value = CType(Sa1830_1900.Value,Boolean)
            Else
                command.Parameters(74).Value = Global.System.DBNull.Value
            End If
            If (Sa1900_1930.HasValue = true) Then
                command.Parameters(75).Value = CType(Sa1900_1930.Value,Boolean)
            Else
                command.Parameters(75).Value = Global.System.DBNull.Value
            End If
            If (Sa1930_2000.HasValue = true) Then
                command.Parameters(76).Value = CType(Sa1930_2000.Value,Boolean)
            Else
                command.Parameters(76).Value = Global.System.DBNull.Value
            End If
            If (Sa2000_2030.HasValue = true) Then
                command.Parameters(77).Value = CType(Sa2000_2030.Value,Boolean)
            Else
                command.Parameters(77).Value = Global.System.DBNull.Value
            End If
            If (Sa2030_2100.HasValue = true) Then
                command.Parameters(78).Value = CType(Sa2030_2100.Value,Boolean)
            Else
                command.Parameters(78).Value = Global.System.DBNull.Value
            End If
            If (Sa2100_2130.HasValue = true) Then
                command.Parameters(79).Value = CType(Sa2100_2130.Value,Boolean)
            Else
                command.Parameters(79).Value = Global.System.DBNull.Value
            End If
            If (Sa2130_2200.HasValue = true) Then
                command.Parameters(80).Value = CType(Sa2130_2200.Value,Boolean)
            Else
                command.Parameters(80).Value = Global.System.DBNull.Value
            End If
            If (Sa2200_2230.HasValue = true) Then
                command.Parameters(81).Value = CType(Sa2200_2230.Value,Boolean)
            Else
                command.Parameters(81).Value = Global.System.DBNull.Value
            End If
            If (Sa2230_2300.HasValue = true) Then
                command.Parameters(82).Value = CType(Sa2230_2300.Value,Boolean)
            Else
                command.Parameters(82).Value = Global.System.DBNull.Value
            End If
            If (Sa2300_2330.HasValue = true) Then
                command.Parameters(83).Value = CType(Sa2300_2330.Value,Boolean)
            Else
                command.Parameters(83).Value = Global.System.DBNull.Value
            End If
            If (Sa2330_2400.HasValue = true) Then
                command.Parameters(84).Value = CType(Sa2330_2400.Value,Boolean)
            Else
                command.Parameters(84).Value = Global.System.DBNull.Value
            End If
            If (Su0000_0030.HasValue = true) Then
                command.Parameters(85).Value = CType(Su0000_0030.Value,Boolean)
            Else
                command.Parameters(85).Value = Global.System.DBNull.Value
            End If
            If (Su0030_0100.HasValue = true) Then
                command.Parameters(86).Value = CType(Su0030_0100.Value,Boolean)
            Else
                command.Parameters(86).Value = Global.System.DBNull.Value
            End If
            If (Su0100_0130.HasValue = true) Then
                command.Parameters(87).Value = CType(Su0100_0130.Value,Boolean)
            Else
                command.Parameters(87).Value = Global.System.DBNull.Value
            End If
            If (Su0130_0200.HasValue = true) Then
                command.Parameters(88).Value = CType(Su0130_0200.Value,Boolean)
            Else
                command.Parameters(88).Value = Global.System.DBNull.Value
            End If
            If (Su0200_0230.HasValue = true) Then
                command.Parameters(89).Value = CType(Su0200_0230.Value,Boolean)
            Else
                command.Parameters(89).Value = Global.System.DBNull.Value
            End If
            If (Su0230_0300.HasValue = true) Then
                command.Parameters(90).Value = CType(Su0230_0300.Value,Boolean)
            Else
                command.Parameters(90).Value = Global.System.DBNull.Value
            End If
            If (Su0300_0330.HasValue = true) Then
                command.Parameters(91).Value = CType(Su0300_0330.Value,Boolean)
            Else
                command.Parameters(91).Value = Global.System.DBNull.Value
            End If
            If (Su0330_0400.HasValue = true) Then
                command.Parameters(92).Value = CType(Su0330_0400.Value,Boolean)
            Else
                command.Parameters(92).Value = Global.System.DBNull.Value
            End If
            If (Su0400_0430.HasValue = true) Then
                command.Parameters(93).Value = CType(Su0400_0430.Value,Boolean)
            Else
                command.Parameters(93).Value = Global.System.DBNull.Value
            End If
            If (Su0430_0500.HasValue = true) Then
                command.Parameters(94).Value = CType(Su0430_0500.Value,Boolean)
            Else
                command.Parameters(94).Value = Global.System.DBNull.Value
            End If
            If (Su0500_0530.HasValue = true) Then
                command.Parameters(95).Value = CType(Su0500_0530.Value,Boolean)
            Else
                command.Parameters(95).Value = Global.System.DBNull.Value
            End If
            If (Su0530_0600.HasValue = true) Then
                command.Parameters(96).Value = CType(Su0530_0600.Value,Boolean)
            Else
                command.Parameters(96).Value = Global.System.DBNull.Value
            End If
            If (Su0600_0630.HasValue = true) Then
                command.Parameters(97).Value = CType(Su0600_0630.Value,Boolean)
            Else
                command.Parameters(97).Value = Global.System.DBNull.Value
            End If
            If (Su0630_0700.HasValue = true) Then
                command.Parameters(98).Value = CType(Su0630_0700.Value,Boolean)
            Else
                command.Parameters(98).Value = Global.System.DBNull.Value
            End If
            If (Su0700_0730.HasValue = true) Then
                command.Parameters(99).Value = CType(Su0700_0730.Value,Boolean)
            Else
                command.Parameters(99).Value = Global.System.DBNull.Value
            End If
            If (Su0730_0800.HasValue = true) Then
                command.Parameters(100).Value = CType(Su0730_0800.Value,Boolean)
            Else
                command.Parameters(100).Value = Global.System.DBNull.Value
            End If
            If (Su0800_0830.HasValue = true) Then
                command.Parameters(101).Value = CType(Su0800_0830.Value,Boolean)
            Else
                command.Parameters(101).Value = Global.System.DBNull.Value
            End If
            If (Su0830_0900.HasValue = true) Then
                command.Parameters(102).Value = CType(Su0830_0900.Value,Boolean)
            Else
                command.Parameters(102).Value = Global.System.DBNull.Value
            End If
            If (Su0900_0930.HasValue = true) Then
                command.Parameters(103).Value = CType(Su0900_0930.Value,Boolean)
            Else
                command.Parameters(103).Value = Global.System.DBNull.Value
            End If
            If (Su0930_1000.HasValue = true) Then
                command.Parameters(104).Value = CType(Su0930_1000.Value,Boolean)
            Else
                command.Parameters(104).Value = Global.System.DBNull.Value
            End If
            If (Su1000_1030.HasValue = true) Then
                command.Parameters(105).Value = CType(Su1000_1030.Value,Boolean)
            Else
                command.Parameters(105).Value = Global.System.DBNull.Value
            End If
            If (Su1030_1100.HasValue = true) Then
                command.Parameters(106).Value = CType(Su1030_1100.Value,Boolean)
            Else
                command.Parameters(106).Value = Global.System.DBNull.Value
            End If
            If (Su1100_1130.HasValue = true) Then
                command.Parameters(107).Value = CType(Su1100_1130.Value,Boolean)
            Else
                command.Parameters(107).Value = Global.System.DBNull.Value
            End If
            If (Su1130_1200.HasValue = true) Then
                command.Parameters(108).Value = CType(Su1130_1200.Value,Boolean)
            Else
                command.Parameters(108).Value = Global.System.DBNull.Value
            End If
            If (Su1200_1230.HasValue = true) Then
                command.Parameters(109).Value = CType(Su1200_1230.Value,Boolean)
            Else
                command.Parameters(109).Value = Global.System.DBNull.Value
            End If
            If (Su1230_1300.HasValue = true) Then
                command.Parameters(110).Value = CType(Su1230_1300.Value,Boolean)
            Else
                command.Parameters(110).Value = Global.System.DBNull.Value
            End If
            If (Su1300_1330.HasValue = true) Then
                command.Parameters(111).Value = CType(Su1300_1330.Value,Boolean)
            Else
                command.Parameters(111).Value = Global.System.DBNull.Value
            End If
            If (Su1330_1400.HasValue = true) Then
                command.Parameters(112).Value = CType(Su1330_1400.Value,Boolean)
            Else
                command.Parameters(112).Value = Global.System.DBNull.Value
            End If
            If (Su1400_1430.HasValue = true) Then
                command.Parameters(113).Value = CType(Su1400_1430.Value,Boolean)
            Else
                command.Parameters(113).Value = Global.System.DBNull.Value
            End If
            If (Su1430_1500.HasValue = true) Then
                command.Parameters(114).Value = CType(Su1430_1500.Value,Boolean)
            Else
                command.Parameters(114).Value = Global.System.DBNull.Value
            End If
            If (Su1500_1530.HasValue = true) Then
                command.Parameters(115).Value = CType(Su1500_1530.Value,Boolean)
            Else
                command.Parameters(115).Value = Global.System.DBNull.Value
            End If
            If (Su1530_1600.HasValue = true) Then
                command.Parameters(116).Value = CType(Su1530_1600.Value,Boolean)
            Else
                command.Parameters(116).Value = Global.System.DBNull.Value
            End If
            If (Su1600_1630.HasValue = true) Then
                command.Parameters(117).Value = CType(Su1600_1630.Value,Boolean)
            Else
                command.Parameters(117).Value = Global.System.DBNull.Value
            End If
            If (Su1630_1700.HasValue = true) Then
                command.Parameters(118).Value = CType(Su1630_1700.Value,Boolean)
            Else
                command.Parameters(118).Value = Global.System.DBNull.Value
            End If
            If (Su1700_1730.HasValue = true) Then
                command.Parameters(119).Value = CType(Su1700_1730.Value,Boolean)
            Else
                command.Parameters(119).Value = Global.System.DBNull.Value
            End If
            If (Su1730_1800.HasValue = true) Then
                command.Parameters(120).Value = CType(Su1730_1800.Value,Boolean)
            Else
                command.Parameters(120).Value = Global.System.DBNull.Value
            End If
            If (Su1800_1830.HasValue = true) Then
                command.Parameters(121).Value = CType(Su1800_1830.Value,Boolean)
            Else
                command.Parameters(121).Value = Global.System.DBNull.Value
            End If
            If (Su1830_1900.HasValue = true) Then
                command.Parameters(122).Value = CType(Su1830_1900.Value,Boolean)
            Else
                command.Parameters(122).Value = Global.System.DBNull.Value
            End If
            If (Su1900_1930.HasValue = true) Then
                command.Parameters(123).Value = CType(Su1900_1930.Value,Boolean)
            Else
                command.Parameters(123).Value = Global.System.DBNull.Value
            End If
            If (Su1930_2000.HasValue = true) Then
                command.Parameters(124).Value = CType(Su1930_2000.Value,Boolean)
            Else
                command.Parameters(124).Value = Global.System.DBNull.Value
            End If
            If (Su2000_2030.HasValue = true) Then
                command.Parameters(125).Value = CType(Su2000_2030.Value,Boolean)
            Else
                command.Parameters(125).Value = Global.System.DBNull.Value
            End If
            If (Su2030_2100.HasValue = true) Then
                command.Parameters(126).Value = CType(Su2030_2100.Value,Boolean)
            Else
                command.Parameters(126).Value = Global.System.DBNull.Value
            End If
            If (Su2100_2130.HasValue = true) Then
                command.Parameters(127).Value = CType(Su2100_2130.Value,Boolean)
            Else
                command.Parameters(127).Value = Global.System.DBNull.Value
            End If
            If (Su2130_2200.HasValue = true) Then
                command.Parameters(128).Value = CType(Su2130_2200.Value,Boolean)
            Else
                command.Parameters(128).Value = Global.System.DBNull.Value
            End If
            If (Su2200_2230.HasValue = true) Then
                command.Parameters(129).Value = CType(Su2200_2230.Value,Boolean)
            Else
                command.Parameters(129).Value = Global.System.DBNull.Value
            End If
            If (Su2230_2300.HasValue = true) Then
                command.Parameters(130).Value = CType(Su2230_2300.Value,Boolean)
            Else
                command.Parameters(130).Value = Global.System.DBNull.Value
            End If
            If (Su2300_2330.HasValue = true) Then
                command.Parameters(131).Value = CType(Su2300_2330.Value,Boolean)
            Else
                command.Parameters(131).Value = Global.System.DBNull.Value
            End If
            If (Su2330_2400.HasValue = true) Then
                command.Parameters(132).Value = CType(Su2330_2400.Value,Boolean)
            Else
                command.Parameters(132).Value = Global.System.DBNull.Value
            End If
            If (Mo0000_0030.HasValue = true) Then
                command.Parameters(133).Value = CType(Mo0000_0030.Value,Boolean)
            Else
                command.Parameters(133).Value = Global.System.DBNull.Value
            End If
            If (Mo0030_0100.HasValue = true) Then
                command.Parameters(134).Value = CType(Mo0030_0100.Value,Boolean)
            Else
                command.Parameters(134).Value = Global.System.DBNull.Value
            End If
            If (Mo0100_0130.HasValue = true) Then
                command.Parameters(135).Value = CType(Mo0100_0130.Value,Boolean)
            Else
                command.Parameters(135).Value = Global.System.DBNull.Value
            End If
            If (Mo0130_0200.HasValue = true) Then
                command.Parameters(136).Value = CType(Mo0130_0200.Value,Boolean)
            Else
                command.Parameters(136).Value = Global.System.DBNull.Value
            End If
            If (Mo0200_0230.HasValue = true) Then
                command.Parameters(137).Value = CType(Mo0200_0230.Value,Boolean)
            Else
                command.Parameters(137).Value = Global.System.DBNull.Value
            End If
            If (Mo0230_0300.HasValue = true) Then
                command.Parameters(138).Value = CType(Mo0230_0300.Value,Boolean)
            Else
                command.Parameters(138).Value = Global.System.DBNull.Value
            End If
            If (Mo0300_0330.HasValue = true) Then
                command.Parameters(139).Value = CType(Mo0300_0330.Value,Boolean)
            Else
                command.Parameters(139).Value = Global.System.DBNull.Value
            End If
            If (Mo0330_0400.HasValue = true) Then
                command.Parameters(140).Value = CType(Mo0330_0400.Value,Boolean)
            Else
                command.Parameters(140).Value = Global.System.DBNull.Value
            End If
            If (Mo0400_0430.HasValue = true) Then
                command.Parameters(141).Value = CType(Mo0400_0430.Value,Boolean)
            Else
                command.Parameters(141).Value = Global.System.DBNull.Value
            End If
            If (Mo0430_0500.HasValue = true) Then
                command.Parameters(142).Value = CType(Mo0430_0500.Value,Boolean)
            Else
                command.Parameters(142).Value = Global.System.DBNull.Value
            End If
            If (Mo0500_0530.HasValue = true) Then
                command.Parameters(143).Value = CType(Mo0500_0530.Value,Boolean)
            Else
                command.Parameters(143).Value = Global.System.DBNull.Value
            End If
            If (Mo0530_0600.HasValue = true) Then
                command.Parameters(144).Value = CType(Mo0530_0600.Value,Boolean)
            Else
                command.Parameters(144).Value = Global.System.DBNull.Value
            End If
            If (Mo0600_0630.HasValue = true) Then
                command.Parameters(145).Value = CType(Mo0600_0630.Value,Boolean)
            Else
                command.Parameters(145).Value = Global.System.DBNull.Value
            End If
            If (Mo0630_0700.HasValue = true) Then
                command.Parameters(146).Value = CType(Mo0630_0700.Value,Boolean)
            Else
                command.Parameters(146).Value = Global.System.DBNull.Value
            End If
            If (Mo0700_0730.HasValue = true) Then
                command.Parameters(147).Value = CType(Mo0700_0730.Value,Boolean)
            Else
                command.Parameters(147).Value = Global.System.DBNull.Value
            End If
            If (Mo0730_0800.HasValue = true) Then
                command.Parameters(148).Value = CType(Mo0730_0800.Value,Boolean)
            Else
                command.Parameters(148).Value = Global.System.DBNull.Value
            End If
            If (Mo0800_0830.HasValue = true) Then
                command.Parameters(149).Value = CType(Mo0800_0830.Value,Boolean)
            Else
                command.Parameters(149).Value = Global.System.DBNull.Value
            End If
            If (Mo0830_0900.HasValue = true) Then
                command.Parameters(150).Value = CType(Mo0830_0900.Value,Boolean)
            Else
                command.Parameters(150).Value = Global.System.DBNull.Value
            End If
            If (Mo0900_0930.HasValue = true) Then
                command.Parameters(151).Value = CType(Mo0900_0930.Value,Boolean)
            Else
                command.Parameters(151).Value = Global.System.DBNull.Value
            End If
            If (Mo0930_1000.HasValue = true) Then
                command.Parameters(152).Value = CType(Mo0930_1000.Value,Boolean)
            Else
                command.Parameters(152).Value = Global.System.DBNull.Value
            End If
            If (Mo1000_1030.HasValue = true) Then
                command.Parameters(153).Value = CType(Mo1000_1030.Value,Boolean)
            Else
                command.Parameters(153).Value = Global.System.DBNull.Value
            End If
            If (Mo1030_1100.HasValue = true) Then
                command.Parameters(154).Value = CType(Mo1030_1100.Value,Boolean)
            Else
                command.Parameters(154).Value = Global.System.DBNull.Value
            End If
            If (Mo1100_1130.HasValue = true) Then
                command.Parameters(155).Value = CType(Mo1100_1130.Value,Boolean)
            Else
                command.Parameters(155).Value = Global.System.DBNull.Value
            End If
            If (Mo1130_1200.HasValue = true) Then
                command.Parameters(156).Value = CType(Mo1130_1200.Value,Boolean)
            Else
                command.Parameters(156).Value = Global.System.DBNull.Value
            End If
            If (Mo1200_1230.HasValue = true) Then
                command.Parameters(157).Value = CType(Mo1200_1230.Value,Boolean)
            Else
                command.Parameters(157).Value = Global.System.DBNull.Value
            End If
            If (Mo1230_1300.HasValue = true) Then
                command.Parameters(158).Value = CType(Mo1230_1300.Value,Boolean)
            Else
                command.Parameters(158).Value = Global.System.DBNull.Value
            End If
            If (Mo1300_1330.HasValue = true) Then
                command.Parameters(159).Value = CType(Mo1300_1330.Value,Boolean)
            Else
                command.Parameters(159).Value = Global.System.DBNull.Value
            End If
            If (Mo1330_1400.HasValue = true) Then
                command.Parameters(160).Value = CType(Mo1330_1400.Value,Boolean)
            Else
                command.Parameters(160).Value = Global.System.DBNull.Value
            End If
            If (Mo1400_1430.HasValue = true) Then
                command.Parameters(161).Value = CType(Mo1400_1430.Value,Boolean)
            Else
                command.Parameters(161).Value = Global.System.DBNull.Value
            End If
            If (Mo1430_1500.HasValue = true) Then
                command.Parameters(162).Value = CType(Mo1430_1500.Value,Boolean)
            Else
                command.Parameters(162).Value = Global.System.DBNull.Value
            End If
            If (Mo1500_1530.HasValue = true) Then
                command.Parameters(163).Value = CType(Mo1500_1530.Value,Boolean)
            Else
                command.Parameters(163).Value = Global.System.DBNull.Value
            End If
            If (Mo1530_1600.HasValue = true) Then
                command.Parameters(164).Value = CType(Mo1530_1600.Value,Boolean)
            Else
                command.Parameters(164).Value = Global.System.DBNull.Value
            End If
            If (Mo1600_1630.HasValue = true) Then
                command.Parameters(165).Value = CType(Mo1600_1630.Value,Boolean)
            Else
                command.Parameters(165).Value = Global.System.DBNull.Value
            End If
            If (Mo1630_1700.HasValue = true) Then
                command.Parameters(166).Value = CType(Mo1630_1700.Value,Boolean)
            Else
                command.Parameters(166).Value = Global.System.DBNull.Value
            End If
            If (Mo1700_1730.HasValue = true) Then
                command.Parameters(167).Value = CType(Mo1700_1730.Value,Boolean)
            Else
                command.Parameters(167).Value = Global.System.DBNull.Value
            End If
            If (Mo1730_1800.HasValue = true) Then
                command.Parameters(168).Value = CType(Mo1730_1800.Value,Boolean)
            Else
                command.Parameters(168).Value = Global.System.DBNull.Value
            End If
            If (Mo1800_1830.HasValue = true) Then
                command.Parameters(169).Value = CType(Mo1800_1830.Value,Boolean)
            Else
                command.Parameters(169).Value = Global.System.DBNull.Value
            End If
            If (Mo1830_1900.HasValue = true) Then
                command.Parameters(170).Value = CType(Mo1830_1900.Value,Boolean)
            Else
                command.Parameters(170).Value = Global.System.DBNull.Value
            End If
            If (Mo1900_1930.HasValue = true) Then
                command.Parameters(171).Value = CType(Mo1900_1930.Value,Boolean)
            Else
                command.Parameters(171).Value = Global.System.DBNull.Value
            End If
            If (Mo1930_2000.HasValue = true) Then
                command.Parameters(172).Value = CType(Mo1930_2000.Value,Boolean)
            Else
                command.Parameters(172).Value = Global.System.DBNull.Value
            End If
            If (Mo2000_2030.HasValue = true) Then
                command.Parameters(173).Value = CType(Mo2000_2030.Value,Boolean)
            Else
                command.Parameters(173).Value = Global.System.DBNull.Value
            End If
            If (Mo2030_2100.HasValue = true) Then
                command.Parameters(174).Value = CType(Mo2030_2100.Value,Boolean)
            Else
                command.Parameters(174).Value = Global.System.DBNull.Value
            End If
            If (Mo2100_2130.HasValue = true) Then
                command.Parameters(175).Value = CType(Mo2100_2130.Value,Boolean)
            Else
                command.Parameters(175).Value = Global.System.DBNull.Value
            End If
            If (Mo2130_2200.HasValue = true) Then
                command.Parameters(176).Value = CType(Mo2130_2200.Value,Boolean)
            Else
                command.Parameters(176).Value = Global.System.DBNull.Value
            End If
            If (Mo2200_2230.HasValue = true) Then
                command.Parameters(177).Value = CType(Mo2200_2230.Value,Boolean)
            Else
                command.Parameters(177).Value = Global.System.DBNull.Value
            End If
            If (Mo2230_2300.HasValue = true) Then
                command.Parameters(178).Value = CType(Mo2230_2300.Value,Boolean)
            Else
                command.Parameters(178).Value = Global.System.DBNull.Value
            End If
            If (Mo2300_2330.HasValue = true) Then
                command.Parameters(179).Value = CType(Mo2300_2330.Value,Boolean)
            Else
                command.Parameters(179).Value = Global.System.DBNull.Value
            End If
            If (Mo2330_2400.HasValue = true) Then
                command.Parameters(180).Value = CType(Mo2330_2400.Value,Boolean)
            Else
                command.Parameters(180).Value = Global.System.DBNull.Value
            End If
            If (Tu0000_0030.HasValue = true) Then
                command.Parameters(181).Value = CType(Tu0000_0030.Value,Boolean)
            Else
                command.Parameters(181).Value = Global.System.DBNull.Value
            End If
            If (Tu0030_0100.HasValue = true) Then
                command.Parameters(182).Value = CType(Tu0030_0100.Value,Boolean)
            Else
                command.Parameters(182).Value = Global.System.DBNull.Value
            End If
            If (Tu0100_0130.HasValue = true) Then
                command.Parameters(183).Value = CType(Tu0100_0130.Value,Boolean)
            Else
                command.Parameters(183).Value = Global.System.DBNull.Value
            End If
            If (Tu0130_0200.HasValue = true) Then
                command.Parameters(184).Value = CType(Tu0130_0200.Value,Boolean)
            Else
                command.Parameters(184).Value = Global.System.DBNull.Value
            End If
            If (Tu0200_0230.HasValue = true) Then
                command.Parameters(185).Value = CType(Tu0200_0230.Value,Boolean)
            Else
                command.Parameters(185).Value = Global.System.DBNull.Value
            End If
            If (Tu0230_0300.HasValue = true) Then
                command.Parameters(186).Value = CType(Tu0230_0300.Value,Boolean)
            Else
                command.Parameters(186).Value = Global.System.DBNull.Value
            End If
            If (Tu0300_0330.HasValue = true) Then
                command.Parameters(187).Value = CType(Tu0300_0330.Value,Boolean)
            Else
                command.Parameters(187).Value = Global.System.DBNull.Value
            End If
            If (Tu0330_0400.HasValue = true) Then
                command.Parameters(188).Value = CType(Tu0330_0400.Value,Boolean)
            Else
                command.Parameters(188).Value = Global.System.DBNull.Value
            End If
            If (Tu0400_0430.HasValue = true) Then
                command.Parameters(189).Value = CType(Tu0400_0430.Value,Boolean)
            Else
                command.Parameters(189).Value = Global.System.DBNull.Value
            End If
            If (Tu0430_0500.HasValue = true) Then
                command.Parameters(190).Value = CType(Tu0430_0500.Value,Boolean)
            Else
                command.Parameters(190).Value = Global.System.DBNull.Value
            End If
            If (Tu0500_0530.HasValue = true) Then
                command.Parameters(191).Value = CType(Tu0500_0530.Value,Boolean)
            Else
                command.Parameters(191).Value = Global.System.DBNull.Value
            End If
            If (Tu0530_0600.HasValue = true) Then
                command.Parameters(192).Value = CType(Tu0530_0600.Value,Boolean)
            Else
                command.Parameters(192).Value = Global.System.DBNull.Value
            End If
            If (Tu0600_0630.HasValue = true) Then
                command.Parameters(193).Value = CType(Tu0600_0630.Value,Boolean)
            Else
                command.Parameters(193).Value = Global.System.DBNull.Value
            End If
            If (Tu0630_0700.HasValue = true) Then
                command.Parameters(194).Value = CType(Tu0630_0700.Value,Boolean)
            Else
                command.Parameters(194).Value = Global.System.DBNull.Value
            End If
            If (Tu0700_0730.HasValue = true) Then
                command.Parameters(195).Value = CType(Tu0700_0730.Value,Boolean)
            Else
                command.Parameters(195).Value = Global.System.DBNull.Value
            End If
            If (Tu0730_0800.HasValue = true) Then
                command.Parameters(196).Value = CType(Tu0730_0800.Value,Boolean)
            Else
                command.Parameters(196).Value = Global.System.DBNull.Value
            End If
            If (Tu0800_0830.HasValue = true) Then
                command.Parameters(197).Value = CType(Tu0800_0830.Value,Boolean)
            Else
                command.Parameters(197).Value = Global.System.DBNull.Value
            End If
            If (Tu0830_0900.HasValue = true) Then
                command.Parameters(198).Value = CType(Tu0830_0900.Value,Boolean)
            Else
                command.Parameters(198).Value = Global.System.DBNull.Value
            End If
            If (Tu0900_0930.HasValue = true) Then
                command.Parameters(199).Value = CType(Tu0900_0930.Value,Boolean)
            Else
                command.Parameters(199).Value = Global.System.DBNull.Value
            End If
            If (Tu0930_1000.HasValue = true) Then
                command.Parameters(200).Value = CType(Tu0930_1000.Value,Boolean)
            Else
                command.Parameters(200).Value = Global.System.DBNull.Value
            End If
            If (Tu1000_1030.HasValue = true) Then
                command.Parameters(201).Value = CType(Tu1000_1030.Value,Boolean)
            Else
                command.Parameters(201).Value = Global.System.DBNull.Value
            End If
            If (Tu1030_1100.HasValue = true) Then
                command.Parameters(202).Value = CType(Tu1030_1100.Value,Boolean)
            Else
                command.Parameters(202).Value = Global.System.DBNull.Value
            End If
            If (Tu1100_1130.HasValue = true) Then
                command.Parameters(203).Value = CType(Tu1100_1130.Value,Boolean)
            Else
                command.Parameters(203).Value = Global.System.DBNull.Value
            End If
            If (Tu1130_1200.HasValue = true) Then
                command.Parameters(204).Value = CType(Tu1130_1200.Value,Boolean)
            Else
                command.Parameters(204).Value = Global.System.DBNull.Value
            End If
            If (Tu1200_1230.HasValue = true) Then
                command.Parameters(205).Value = CType(Tu1200_1230.Value,Boolean)
            Else
                command.Parameters(205).Value = Global.System.DBNull.Value
            End If
            If (Tu1230_1300.HasValue = true) Then
                command.Parameters(206).Value = CType(Tu1230_1300.Value,Boolean)
            Else
                command.Parameters(206).Value = Global.System.DBNull.Value
            End If
            If (Tu1300_1330.HasValue = true) Then
                command.Parameters(207).Value = CType(Tu1300_1330.Value,Boolean)
            Else
                command.Parameters(207).Value = Global.System.DBNull.Value
            End If
            If (Tu1330_1400.HasValue = true) Then
                command.Parameters(208).Value = CType(Tu1330_1400.Value,Boolean)
            Else
                command.Parameters(208).Value = Global.System.DBNull.Value
            End If
            If (Tu1400_1430.HasValue = true) Then
                command.Parameters(209).Value = CType(Tu1400_1430.Value,Boolean)
            Else
                command.Parameters(209).Value = Global.System.DBNull.Value
            End If
            If (Tu1430_1500.HasValue = true) Then
                command.Parameters(210).Value = CType(Tu1430_1500.Value,Boolean)
            Else
                command.Parameters(210).Value = Global.System.DBNull.Value
            End If
            If (Tu1500_1530.HasValue = true) Then
                command.Parameters(211).Value = CType(Tu1500_1530.Value,Boolean)
            Else
                command.Parameters(211).Value = Global.System.DBNull.Value
            End If
            If (Tu1530_1600.HasValue = true) Then
                command.Parameters(212).Value = CType(Tu1530_1600.Value,Boolean)
            Else
                command.Parameters(212).Value = Global.System.DBNull.Value
            End If
            If (Tu1600_1630.HasValue = true) Then
                command.Parameters(213).Value = CType(Tu1600_1630.Value,Boolean)
            Else
                command.Parameters(213).Value = Global.System.DBNull.Value
            End If
            If (Tu1630_1700.HasValue = true) Then
                command.Parameters(214).Value = CType(Tu1630_1700.Value,Boolean)
            Else
                command.Parameters(214).Value = Global.System.DBNull.Value
            End If
            If (Tu1700_1730.HasValue = true) Then
                command.Parameters(215).Value = CType(Tu1700_1730.Value,Boolean)
            Else
                command.Parameters(215).Value = Global.System.DBNull.Value
            End If
            If (Tu1730_1800.HasValue = true) Then
                command.Parameters(216).Value = CType(Tu1730_1800.Value,Boolean)
            Else
                command.Parameters(216).Value = Global.System.DBNull.Value
            End If
            If (Tu1800_1830.HasValue = true) Then
                command.Parameters(217).Value = CType(Tu1800_1830.Value,Boolean)
            Else
                command.Parameters(217).Value = Global.System.DBNull.Value
            End If
            If (Tu1830_1900.HasValue = true) Then
                command.Parameters(218).Value = CType(Tu1830_1900.Value,Boolean)
            Else
                command.Parameters(218).Value = Global.System.DBNull.Value
            End If
            If (Tu1900_1930.HasValue = true) Then
                command.Parameters(219).Value = CType(Tu1900_1930.Value,Boolean)
            Else
                command.Parameters(219).Value = Global.System.DBNull.Value
            End If
            If (Tu1930_2000.HasValue = true) Then
                command.Parameters(220).Value = CType(Tu1930_2000.Value,Boolean)
            Else
                command.Parameters(220).Value = Global.System.DBNull.Value
            End If
            If (Tu2000_2030.HasValue = true) Then
                command.Parameters(221).Value = CType(Tu2000_2030.Value,Boolean)
            Else
                command.Parameters(221).Value = Global.System.DBNull.Value
            End If
            If (Tu2030_2100.HasValue = true) Then
                command.Parameters(222).Value = CType(Tu2030_2100.Value,Boolean)
            Else
                command.Parameters(222).Value = Global.System.DBNull.Value
            End If
            If (Tu2100_2130.HasValue = true) Then
                command.Parameters(223).Value = CType(Tu2100_2130.Value,Boolean)
            Else
                command.Parameters(223).Value = Global.System.DBNull.Value
            End If
            If (Tu2130_2200.HasValue = true) Then
                command.Parameters(224).Value = CType(Tu2130_2200.Value,Boolean)
            Else
                command.Parameters(224).Value = Global.System.DBNull.Value
            End If
            If (Tu2200_2230.HasValue = true) Then
                command.Parameters(225).Value = CType(Tu2200_2230.Value,Boolean)
            Else
                command.Parameters(225).Value = Global.System.DBNull.Value
            End If
            If (Tu2230_2300.HasValue = true) Then
                command.Parameters(226).Value = CType(Tu2230_2300.Value,Boolean)
            Else
                command.Parameters(226).Value = Global.System.DBNull.Value
            End If
            If (Tu2300_2330.HasValue = true) Then
                command.Parameters(227).Value = CType(Tu2300_2330.Value,Boolean)
            Else
                command.Parameters(227).Value = Global.System.DBNull.Value
            End If
            If (Tu2330_2400.HasValue = true) Then
                command.Parameters(228).Value = CType(Tu2330_2400.Value,Boolean)
            Else
                command.Parameters(228).Value = Global.System.DBNull.Value
            End If
            If (We0000_0030.HasValue = true) Then
                command.Parameters(229).Value = CType(We0000_0030.Value,Boolean)
            Else
                command.Parameters(229).Value = Global.System.DBNull.Value
            End If
            If (We0030_0100.HasValue = true) Then
                command.Parameters(230).Value = CType(We0030_0100.Value,Boolean)
            Else
                command.Parameters(230).Value = Global.System.DBNull.Value
            End If
            If (We0100_0130.HasValue = true) Then
                command.Parameters(231).Value = CType(We0100_0130.Value,Boolean)
            Else
                command.Parameters(231).Value = Global.System.DBNull.Value
            End If
            If (We0130_0200.HasValue = true) Then
                command.Parameters(232).Value = CType(We0130_0200.Value,Boolean)
            Else
                command.Parameters(232).Value = Global.System.DBNull.Value
            End If
            If (We0200_0230.HasValue = true) Then
                command.Parameters(233).Value = CType(We0200_0230.Value,Boolean)
            Else
                command.Parameters(233).Value = Global.System.DBNull.Value
            End If
            If (We0230_0300.HasValue = true) Then
                command.Parameters(234).Value = CType(We0230_0300.Value,Boolean)
            Else
                command.Parameters(234).Value = Global.System.DBNull.Value
            End If
            If (We0300_0330.HasValue = true) Then
                command.Parameters(235).Value = CType(We0300_0330.Value,Boolean)
            Else
                command.Parameters(235).Value = Global.System.DBNull.Value
            End If
            If (We0330_0400.HasValue = true) Then
                command.Parameters(236).Value = CType(We0330_0400.Value,Boolean)
            Else
                command.Parameters(236).Value = Global.System.DBNull.Value
            End If
            If (We0400_0430.HasValue = true) Then
                command.Parameters(237).Value = CType(We0400_0430.Value,Boolean)
            Else
                command.Parameters(237).Value = Global.System.DBNull.Value
            End If
            If (We0430_0500.HasValue = true) Then
                command.Parameters(238).Value = CType(We0430_0500.Value,Boolean)
            Else
                command.Parameters(238).Value = Global.System.DBNull.Value
            End If
            If (We0500_0530.HasValue = true) Then
                command.Parameters(239).Value = CType(We0500_0530.Value,Boolean)
            Else
                command.Parameters(239).Value = Global.System.DBNull.Value
            End If
            If (We0530_0600.HasValue = true) Then
                command.Parameters(240).Value = CType(We0530_0600.Value,Boolean)
            Else
                command.Parameters(240).Value = Global.System.DBNull.Value
            End If
            If (We0600_0630.HasValue = true) Then
                command.Parameters(241).Value = CType(We0600_0630.Value,Boolean)
            Else
                command.Parameters(241).Value = Global.System.DBNull.Value
            End If
            If (We0630_0700.HasValue = true) Then
                command.Parameters(242).Value = CType(We0630_0700.Value,Boolean)
            Else
                command.Parameters(242).Value = Global.System.DBNull.Value
            End If
            If (We0700_0730.HasValue = true) Then
                command.Parameters(243).Value = CType(We0700_0730.Value,Boolean)
            Else
                command.Parameters(243).Value = Global.System.DBNull.Value
            End If
            If (We0730_0800.HasValue = true) Then
                command.Parameters(244).Value = CType(We0730_0800.Value,Boolean)
            Else
                command.Parameters(244).Value = Global.System.DBNull.Value
            End If
            If (We0800_0830.HasValue = true) Then
                command.Parameters(245).Value = CType(We0800_0830.Value,Boolean)
            Else
                command.Parameters(245).Value = Global.System.DBNull.Value
            End If
            If (We0830_0900.HasValue = true) Then
                command.Parameters(246).Value = CType(We0830_0900.Value,Boolean)
            Else
                command.Parameters(246).Value = Global.System.DBNull.Value
            End If
            If (We0900_0930.HasValue = true) Then
                command.Parameters(247).Value = CType(We0900_0930.Value,Boolean)
            Else
                command.Parameters(247).Value = Global.System.DBNull.Value
            End If
            If (We0930_1000.HasValue = true) Then
                command.Parameters(248).Value = CType(We0930_1000.Value,Boolean)
            Else
                command.Parameters(248).Value = Global.System.DBNull.Value
            End If
            If (We1000_1030.HasValue = true) Then
                command.Parameters(249).Value = CType(We1000_1030.Value,Boolean)
            Else
                command.Parameters(249).Value = Global.System.DBNull.Value
            End If
            If (We1030_1100.HasValue = true) Then
                command.Parameters(250).Value = CType(We1030_1100.Value,Boolean)
            Else
                command.Parameters(250).Value = Global.System.DBNull.Value
            End If
            If (We1100_1130.HasValue = true) Then
                command.Parameters(251).Value = CType(We1100_1130.Value,Boolean)
            Else
                command.Parameters(251).Value = Global.System.DBNull.Value
            End If
            If (We1130_1200.HasValue = true) Then
                command.Parameters(252).Value = CType(We1130_1200.Value,Boolean)
            Else
                command.Parameters(252).Value = Global.System.DBNull.Value
            End If
            If (We1200_1230.HasValue = true) Then
                command.Parameters(253).Value = CType(We1200_1230.Value,Boolean)
            Else
                command.Parameters(253).Value = Global.System.DBNull.Value
            End If
            If (We1230_1300.HasValue = true) Then
                command.Parameters(254).Value = CType(We1230_1300.Value,Boolean)
            Else
                command.Parameters(254).Value = Global.System.DBNull.Value
            End If
            If (We1300_1330.HasValue = true) Then
                command.Parameters(255).Value = CType(We1300_1330.Value,Boolean)
            Else
                command.Parameters(255).Value = Global.System.DBNull.Value
            End If
            If (We1330_1400.HasValue = true) Then
                command.Parameters(256).Value = CType(We1330_1400.Value,Boolean)
            Else
                command.Parameters(256).Value = Global.System.DBNull.Value
            End If
            If (We1400_1430.HasValue = true) Then
                command.Parameters(257).Value = CType(We1400_1430.Value,Boolean)
            Else
                command.Parameters(257).Value = Global.System.DBNull.Value
            End If
            If (We1430_1500.HasValue = true) Then
                command.Parameters(258).Value = CType(We1430_1500.Value,Boolean)
            Else
                command.Parameters(258).Value = Global.System.DBNull.Value
            End If
            If (We1500_1530.HasValue = true) Then
                command.Parameters(259).Value = CType(We1500_1530.Value,Boolean)
            Else
                command.Parameters(259).Value = Global.System.DBNull.Value
            End If
            If (We1530_1600.HasValue = true) Then
                command.Parameters(260).Value = CType(We1530_1600.Value,Boolean)
            Else
                command.Parameters(260).Value = Global.System.DBNull.Value
            End If
            If (We1600_1630.HasValue = true) Then
                command.Parameters(261).Value = CType(We1600_1630.Value,Boolean)
            Else
                command.Parameters(261).Value = Global.System.DBNull.Value
            End If
            If (We1630_1700.HasValue = true) Then
                command.Parameters(262).Value = CType(We1630_1700.Value,Boolean)
            Else
                command.Parameters(262).Value = Global.System.DBNull.Value
            End If
            If (We1700_1730.HasValue = true) Then
                command.Parameters(263).Value = CType(We1700_1730.Value,Boolean)
            Else
                command.Parameters(263).Value = Global.System.DBNull.Value
            End If
            If (We1730_1800.HasValue = true) Then
                command.Parameters(264).Value = CType(We1730_1800.Value,Boolean)
            Else
                command.Parameters(264).Value = Global.System.DBNull.Value
            End If
            If (We1800_1830.HasValue = true) Then
                command.Parameters(265).Value = CType(We1800_1830.Value,Boolean)
            Else
                command.Parameters(265).Value = Global.System.DBNull.Value
            End If
            If (We1830_1900.HasValue = true) Then
                command.Parameters(266).Value = CType(We1830_1900.Value,Boolean)
            Else
                command.Parameters(266).Value = Global.System.DBNull.Value
            End If
            If (We1900_1930.HasValue = true) Then
                command.Parameters(267).Value = CType(We1900_1930.Value,Boolean)
            Else
                command.Parameters(267).Value = Global.System.DBNull.Value
            End If
            If (We1930_2000.HasValue = true) Then
                command.Parameters(268).Value = CType(We1930_2000.Value,Boolean)
            Else
                command.Parameters(268).Value = Global.System.DBNull.Value
            End If
            If (We2000_2030.HasValue = true) Then
                command.Parameters(269).Value = CType(We2000_2030.Value,Boolean)
            Else
                command.Parameters(269).Value = Global.System.DBNull.Value
            End If
            If (We2030_2100.HasValue = true) Then
                command.Parameters(270).Value = CType(We2030_2100.Value,Boolean)
            Else
                command.Parameters(270).Value = Global.System.DBNull.Value
            End If
            If (We2100_2130.HasValue = true) Then
                command.Parameters(271).Value = CType(We2100_2130.Value,Boolean)
            Else
                command.Parameters(271).Value = Global.System.DBNull.Value
            End If
            If (We2130_2200.HasValue = true) Then
                command.Parameters(272).Value = CType(We2130_2200.Value,Boolean)
            Else
                command.Parameters(272).Value = Global.System.DBNull.Value
            End If
            If (We2200_2230.HasValue = true) Then
                command.Parameters(273).Value = CType(We2200_2230.Value,Boolean)
            Else
                command.Parameters(273).Value = Global.System.DBNull.Value
            End If
            If (We2230_2300.HasValue = true) Then
                command.Parameters(274).Value = CType(We2230_2300.Value,Boolean)
            Else
                command.Parameters(274).Value = Global.System.DBNull.Value
            End If
            If (We2300_2330.HasValue = true) Then
                command.Parameters(275).Value = CType(We2300_2330.Value,Boolean)
            Else
                command.Parameters(275).Value = Global.System.DBNull.Value
            End If
            If (We2330_2400.HasValue = true) Then
                command.Parameters(276).Value = CType(We2330_2400.Value,Boolean)
            Else
                command.Parameters(276).Value = Global.System.DBNull.Value
            End If
            If (Th0000_0030.HasValue = true) Then
                command.Parameters(277).Value = CType(Th0000_0030.Value,Boolean)
            Else
                command.Parameters(277).Value = Global.System.DBNull.Value
            End If
            If (Th0030_0100.HasValue = true) Then
                command.Parameters(278).Value = CType(Th0030_0100.Value,Boolean)
            Else
                command.Parameters(278).Value = Global.System.DBNull.Value
            End If
            If (Th0100_0130.HasValue = true) Then
                command.Parameters(279).Value = CType(Th0100_0130.Value,Boolean)
            Else
                command.Parameters(279).Value = Global.System.DBNull.Value
            End If
            If (Th0130_0200.HasValue = true) Then
                command.Parameters(280).Value = CType(Th0130_0200.Value,Boolean)
            Else
                command.Parameters(280).Value = Global.System.DBNull.Value
            End If
            If (Th0200_0230.HasValue = true) Then
                command.Parameters(281).Value = CType(Th0200_0230.Value,Boolean)
            Else
                command.Parameters(281).Value = Global.System.DBNull.Value
            End If
            If (Th0230_0300.HasValue = true) Then
                command.Parameters(282).Value = CType(Th0230_0300.Value,Boolean)
            Else
                command.Parameters(282).Value = Global.System.DBNull.Value
            End If
            If (Th0300_0330.HasValue = true) Then
                command.Parameters(283).Value = CType(Th0300_0330.Value,Boolean)
            Else
                command.Parameters(283).Value = Global.System.DBNull.Value
            End If
            If (Th0330_0400.HasValue = true) Then
                command.Parameters(284).Value = CType(Th0330_0400.Value,Boolean)
            Else
                command.Parameters(284).Value = Global.System.DBNull.Value
            End If
            If (Th0400_0430.HasValue = true) Then
                command.Parameters(285).Value = CType(Th0400_0430.Value,Boolean)
            Else
                command.Parameters(285).Value = Global.System.DBNull.Value
            End If
            If (Th0430_0500.HasValue = true) Then
                command.Parameters(286).Value = CType(Th0430_0500.Value,Boolean)
            Else
                command.Parameters(286).Value = Global.System.DBNull.Value
            End If
            If (Th0500_0530.HasValue = true) Then
                command.Parameters(287).Value = CType(Th0500_0530.Value,Boolean)
            Else
                command.Parameters(287).Value = Global.System.DBNull.Value
            End If
            If (Th0530_0600.HasValue = true) Then
                command.Parameters(288).Value = CType(Th0530_0600.Value,Boolean)
            Else
                command.Parameters(288).Value = Global.System.DBNull.Value
            End If
            If (Th0600_0630.HasValue = true) Then
                command.Parameters(289).Value = CType(Th0600_0630.Value,Boolean)
            Else
                command.Parameters(289).Value = Global.System.DBNull.Value
            End If
            If (Th0630_0700.HasValue = true) Then
                command.Parameters(290).Value = CType(Th0630_0700.Value,Boolean)
            Else
                command.Parameters(290).Value = Global.System.DBNull.Value
            End If
            If (Th0700_0730.HasValue = true) Then
                command.Parameters(291).Value = CType(Th0700_0730.Value,Boolean)
            Else
                command.Parameters(291).Value = Global.System.DBNull.Value
            End If
            If (Th0730_0800.HasValue = true) Then
                command.Parameters(292).Value = CType(Th0730_0800.Value,Boolean)
            Else
                command.Parameters(292).Value = Global.System.DBNull.Value
            End If
            If (Th0800_0830.HasValue = true) Then
                command.Parameters(293).Value = CType(Th0800_0830.Value,Boolean)
            Else
                command.Parameters(293).Value = Global.System.DBNull.Value
            End If
            If (Th0830_0900.HasValue = true) Then
                command.Parameters(294).Value = CType(Th0830_0900.Value,Boolean)
            Else
                command.Parameters(294).Value = Global.System.DBNull.Value
            End If
            If (Th0900_0930.HasValue = true) Then
                command.Parameters(295).Value = CType(Th0900_0930.Value,Boolean)
            Else
                command.Parameters(295).Value = Global.System.DBNull.Value
            End If
            If (Th0930_1000.HasValue = true) Then
                command.Parameters(296).Value = CType(Th0930_1000.Value,Boolean)
            Else
                command.Parameters(296).Value = Global.System.DBNull.Value
            End If
            If (Th1000_1030.HasValue = true) Then
                command.Parameters(297).Value = CType(Th1000_1030.Value,Boolean)
            Else
                command.Parameters(297).Value = Global.System.DBNull.Value
            End If
            If (Th1030_1100.HasValue = true) Then
                command.Parameters(298).Value = CType(Th1030_1100.Value,Boolean)
            Else
                command.Parameters(298).Value = Global.System.DBNull.Value
            End If
            If (Th1100_1130.HasValue = true) Then
                command.Parameters(299).Value = CType(Th1100_1130.Value,Boolean)
            Else
                command.Parameters(299).Value = Global.System.DBNull.Value
            End If
            If (Th1130_1200.HasValue = true) Then
                command.Parameters(300).Value = CType(Th1130_1200.Value,Boolean)
            Else
                command.Parameters(300).Value = Global.System.DBNull.Value
            End If
            If (Th1200_1230.HasValue = true) Then
                command.Parameters(301).Value = CType(Th1200_1230.Value,Boolean)
            Else
                command.Parameters(301).Value = Global.System.DBNull.Value
            End If
            If (Th1230_1300.HasValue = true) Then
                command.Parameters(302).Value = CType(Th1230_1300.Value,Boolean)
            Else
                command.Parameters(302).Value = Global.System.DBNull.Value
            End If
            If (Th1300_1330.HasValue = true) Then
                command.Parameters(303).Value = CType(Th1300_1330.Value,Boolean)
            Else
                command.Parameters(303).Value = Global.System.DBNull.Value
            End If
            If (Th1330_1400.HasValue = true) Then
                command.Parameters(304).Value = CType(Th1330_1400.Value,Boolean)
            Else
                command.Parameters(304).Value = Global.System.DBNull.Value
            End If
            If (Th1400_1430.HasValue = true) Then
                command.Parameters(305).Value = CType(Th1400_1430.Value,Boolean)
            Else
                command.Parameters(305).Value = Global.System.DBNull.Value
            End If
            If (Th1430_1500.HasValue = true) Then
                command.Parameters(306).Value = CType(Th1430_1500.Value,Boolean)
            Else
                command.Parameters(306).Value = Global.System.DBNull.Value
            End If
            If (Th1500_1530.HasValue = true) Then
                command.Parameters(307).Value = CType(Th1500_1530.Value,Boolean)
            Else
                command.Parameters(307).Value = Global.System.DBNull.Value
            End If
            If (Th1530_1600.HasValue = true) Then
                command.Parameters(308).Value = CType(Th1530_1600.Value,Boolean)
            Else
                command.Parameters(308).Value = Global.System.DBNull.Value
            End If
            If (Th1600_1630.HasValue = true) Then
                command.Parameters(309).Value = CType(Th1600_1630.Value,Boolean)
            Else
                command.Parameters(309).Value = Global.System.DBNull.Value
            End If
            If (Th1630_1700.HasValue = true) Then
                command.Parameters(310).Value = CType(Th1630_1700.Value,Boolean)
            Else
                command.Parameters(310).Value = Global.System.DBNull.Value
            End If
            If (Th1700_1730.HasValue = true) Then
                command.Parameters(311).Value = CType(Th1700_1730.Value,Boolean)
            Else
                command.Parameters(311).Value = Global.System.DBNull.Value
            End If
            If (Th1730_1800.HasValue = true) Then
                command.Parameters(312).Value = CType(Th1730_1800.Value,Boolean)
            Else
                command.Parameters(312).Value = Global.System.DBNull.Value
            End If
            If (Th1800_1830.HasValue = true) Then
                command.Parameters(313).Value = CType(Th1800_1830.Value,Boolean)
            Else
                command.Parameters(313).Value = Global.System.DBNull.Value
            End If
            If (Th1830_1900.HasValue = true) Then
                command.Parameters(314).Value = CType(Th1830_1900.Value,Boolean)
            Else
                command.Parameters(314).Value = Global.System.DBNull.Value
            End If
            If (Th1900_1930.HasValue = true) Then
                command.Parameters(315).Value = CType(Th1900_1930.Value,Boolean)
            Else
                command.Parameters(315).Value = Global.System.DBNull.Value
            End If
            If (Th1930_2000.HasValue = true) Then
                command.Parameters(316).Value = CType(Th1930_2000.Value,Boolean)
            Else
                command.Parameters(316).Value = Global.System.DBNull.Value
            End If
            If (Th2000_2030.HasValue = true) Then
                command.Parameters(317).Value = CType(Th2000_2030.Value,Boolean)
            Else
                command.Parameters(317).Value = Global.System.DBNull.Value
            End If
            If (Th2030_2100.HasValue = true) Then
                command.Parameters(318).Value = CType(Th2030_2100.Value,Boolean)
            Else
                command.Parameters(318).Value = Global.System.DBNull.Value
            End If
            If (Th2100_2130.HasValue = true) Then
                command.Parameters(319).Value = CType(Th2100_2130.Value,Boolean)
            Else
                command.Parameters(319).Value = Global.System.DBNull.Value
            End If
            If (Th2130_2200.HasValue = true) Then
                command.Parameters(320).Value = CType(Th2130_2200.Value,Boolean)
            Else
                command.Parameters(320).Value = Global.System.DBNull.Value
            End If
            If (Th2200_2230.HasValue = true) Then
                command.Parameters(321).Value = CType(Th2200_2230.Value,Boolean)
            Else
                command.Parameters(321).Value = Global.System.DBNull.Value
            End If
            If (Th2230_2300.HasValue = true) Then
                command.Parameters(322).Value = CType(Th2230_2300.Value,Boolean)
            Else
                command.Parameters(322).Value = Global.System.DBNull.Value
            End If
            If (Th2300_2330.HasValue = true) Then
                command.Parameters(323).Value = CType(Th2300_2330.Value,Boolean)
            Else
                command.Parameters(323).Value = Global.System.DBNull.Value
            End If
            If (Th2330_2400.HasValue = true) Then
                command.Parameters(324).Value = CType(Th2330_2400.Value,Boolean)
            Else
                command.Parameters(324).Value = Global.System.DBNull.Value
            End If
            If (Fr0000_0030.HasValue = true) Then
                command.Parameters(325).Value = CType(Fr0000_0030.Value,Boolean)
            Else
                command.Parameters(325).Value = Global.System.DBNull.Value
            End If
            If (Fr0030_0100.HasValue = true) Then
                command.Parameters(326).Value = CType(Fr0030_0100.Value,Boolean)
            Else
                command.Parameters(326).Value = Global.System.DBNull.Value
            End If
            If (Fr0100_0130.HasValue = true) Then
                command.Parameters(327).Value = CType(Fr0100_0130.Value,Boolean)
            Else
                command.Parameters(327).Value = Global.System.DBNull.Value
            End If
            If (Fr0130_0200.HasValue = true) Then
                command.Parameters(328).Value = CType(Fr0130_0200.Value,Boolean)
            Else
                command.Parameters(328).Value = Global.System.DBNull.Value
            End If
            If (Fr0200_0230.HasValue = true) Then
                command.Parameters(329).Value = CType(Fr0200_0230.Value,Boolean)
            Else
                command.Parameters(329).Value = Global.System.DBNull.Value
            End If
            If (Fr0230_0300.HasValue = true) Then
                command.Parameters(330).Value = CType(Fr0230_0300.Value,Boolean)
            Else
                command.Parameters(330).Value = Global.System.DBNull.Value
            End If
            If (Fr0300_0330.HasValue = true) Then
                command.Parameters(331).Value = CType(Fr0300_0330.Value,Boolean)
            Else
                command.Parameters(331).Value = Global.System.DBNull.Value
            End If
            If (Fr0330_0400.HasValue = true) Then
                command.Parameters(332).Value = CType(Fr0330_0400.Value,Boolean)
            Else
                command.Parameters(332).Value = Global.System.DBNull.Value
            End If
            If (Fr0400_0430.HasValue = true) Then
                command.Parameters(333).Value = CType(Fr0400_0430.Value,Boolean)
            Else
                command.Parameters(333).Value = Global.System.DBNull.Value
            End If
            If (Fr0430_0500.HasValue = true) Then
                command.Parameters(334).Value = CType(Fr0430_0500.Value,Boolean)
            Else
                command.Parameters(334).Value = Global.System.DBNull.Value
            End If
            If (Fr0500_0530.HasValue = true) Then
                command.Parameters(335).Value = CType(Fr0500_0530.Value,Boolean)
            Else
                command.Parameters(335).Value = Global.System.DBNull.Value
            End If
            If (Fr0530_0600.HasValue = true) Then
                command.Parameters(336).Value = CType(Fr0530_0600.Value,Boolean)
            Else
                command.Parameters(336).Value = Global.System.DBNull.Value
            End If
            If (Fr0600_0630.HasValue = true) Then
                command.Parameters(337).Value = CType(Fr0600_0630.Value,Boolean)
            Else
                command.Parameters(337).Value = Global.System.DBNull.Value
            End If
            If (Fr0630_0700.HasValue = true) Then
                command.Parameters(338).Value = CType(Fr0630_0700.Value,Boolean)
            Else
                command.Parameters(338).Value = Global.System.DBNull.Value
            End If
            If (Fr0700_0730.HasValue = true) Then
                command.Parameters(339).Value = CType(Fr0700_0730.Value,Boolean)
            Else
                command.Parameters(339).Value = Global.System.DBNull.Value
            End If
            If (Fr0730_0800.HasValue = true) Then
                command.Parameters(340).Value = CType(Fr0730_0800.Value,Boolean)
            Else
                command.Parameters(340).Value = Global.System.DBNull.Value
            End If
            If (Fr0800_0830.HasValue = true) Then
                command.Parameters(341).Value = CType(Fr0800_0830.Value,Boolean)
            Else
                command.Parameters(341).Value = Global.System.DBNull.Value
            End If
            If (Fr0830_0900.HasValue = true) Then
                command.Parameters(342).Value = CType(Fr0830_0900.Value,Boolean)
            Else
                command.Parameters(342).Value = Global.System.DBNull.Value
            End If
            If (Fr0900_0930.HasValue = true) Then
                command.Parameters(343).Value = CType(Fr0900_0930.Value,Boolean)
            Else
                command.Parameters(343).Value = Global.System.DBNull.Value
            End If
            If (Fr0930_1000.HasValue = true) Then
                command.Parameters(344).Value = CType(Fr0930_1000.Value,Boolean)
            Else
                command.Parameters(344).Value = Global.System.DBNull.Value
            End If
            If (Fr1000_1030.HasValue = true) Then
                command.Parameters(345).Value = CType(Fr1000_1030.Value,Boolean)
            Else
                command.Parameters(345).Value = Global.System.DBNull.Value
            End If
            If (Fr1030_1100.HasValue = true) Then
                command.Parameters(346).Value = CType(Fr1030_1100.Value,Boolean)
            Else
                command.Parameters(346).Value = Global.System.DBNull.Value
            End If
            If (Fr1100_1130.HasValue = true) Then
                command.Parameters(347).Value = CType(Fr1100_1130.Value,Boolean)
            Else
                command.Parameters(347).Value = Global.System.DBNull.Value
            End If
            If (Fr1130_1200.HasValue = true) Then
                command.Parameters(348).Value = CType(Fr1130_1200.Value,Boolean)
            Else
                command.Parameters(348).Value = Global.System.DBNull.Value
            End If
            If (Fr1200_1230.HasValue = true) Then
                command.Parameters(349).Value = CType(Fr1200_1230.Value,Boolean)
            Else
                command.Parameters(349).Value = Global.System.DBNull.Value
            End If
            If (Fr1230_1300.HasValue = true) Then
                command.Parameters(350).Value = CType(Fr1230_1300.Value,Boolean)
            Else
                command.Parameters(350).Value = Global.System.DBNull.Value
            End If
            If (Fr1300_1330.HasValue = true) Then
                command.Parameters(351).Value = CType(Fr1300_1330.Value,Boolean)
            Else
                command.Parameters(351).Value = Global.System.DBNull.Value
            End If
            If (Fr1330_1400.HasValue = true) Then
                command.Parameters(352).Value = CType(Fr1330_1400.Value,Boolean)
            Else
                command.Parameters(352).Value = Global.System.DBNull.Value
            End If
            If (Fr1400_1430.HasValue = true) Then
                command.Parameters(353).Value = CType(Fr1400_1430.Value,Boolean)
            Else
                command.Parameters(353).Value = Global.System.DBNull.Value
            End If
            If (Fr1430_1500.HasValue = true) Then
                command.Parameters(354).Value = CType(Fr1430_1500.Value,Boolean)
            Else
                command.Parameters(354).Value = Global.System.DBNull.Value
            End If
            If (Fr1500_1530.HasValue = true) Then
                command.Parameters(355).Value = CType(Fr1500_1530.Value,Boolean)
            Else
                command.Parameters(355).Value = Global.System.DBNull.Value
            End If
            If (Fr1530_1600.HasValue = true) Then
                command.Parameters(356).Value = CType(Fr1530_1600.Value,Boolean)
            Else
                command.Parameters(356).Value = Global.System.DBNull.Value
            End If
            If (Fr1600_1630.HasValue = true) Then
                command.Parameters(357).Value = CType(Fr1600_1630.Value,Boolean)
            Else
                command.Parameters(357).Value = Global.System.DBNull.Value
            End If
            If (Fr1630_1700.HasValue = true) Then
                command.Parameters(358).Value = CType(Fr1630_1700.Value,Boolean)
            Else
                command.Parameters(358).Value = Global.System.DBNull.Value
            End If
            If (Fr1700_1730.HasValue = true) Then
                command.Parameters(359).Value = CType(Fr1700_1730.Value,Boolean)
            Else
                command.Parameters(359).Value = Global.System.DBNull.Value
            End If
            If (Fr1730_1800.HasValue = true) Then
                command.Parameters(360).Value = CType(Fr1730_1800.Value,Boolean)
            Else
                command.Parameters(360).Value = Global.System.DBNull.Value
            End If
            If (Fr1800_1830.HasValue = true) Then
                command.Parameters(361).Value = CType(Fr1800_1830.Value,Boolean)
            Else
                command.Parameters(361).Value = Global.System.DBNull.Value
            End If
            If (Fr1830_1900.HasValue = true) Then
                command.Parameters(362).Value = CType(Fr1830_1900.Value,Boolean)
            Else
                command.Parameters(362).Value = Global.System.DBNull.Value
            End If
            If (Fr1900_1930.HasValue = true) Then
                command.Parameters(363).Value = CType(Fr1900_1930.Value,Boolean)
            Else
                command.Parameters(363).Value = Global.System.DBNull.Value
            End If
            If (Fr1930_2000.HasValue = true) Then
                command.Parameters(364).Value = CType(Fr1930_2000.Value,Boolean)
            Else
                command.Parameters(364).Value = Global.System.DBNull.Value
            End If
            If (Fr2000_2030.HasValue = true) Then
                command.Parameters(365).Value = CType(Fr2000_2030.Value,Boolean)
            Else
                command.Parameters(365).Value = Global.System.DBNull.Value
            End If
            If (Fr2030_2100.HasValue = true) Then
                command.Parameters(366).Value = CType(Fr2030_2100.Value,Boolean)
            Else
                command.Parameters(366).Value = Global.System.DBNull.Value
            End If
            If (Fr2100_2130.HasValue = true) Then
                command.Parameters(367).Value = CType(Fr2100_2130.Value,Boolean)
            Else
                command.Parameters(367).Value = Global.System.DBNull.Value
            End If
            If (Fr2130_2200.HasValue = true) Then
                command.Parameters(368).Value = CType(Fr2130_2200.Value,Boolean)
            Else
                command.Parameters(368).Value = Global.System.DBNull.Value
            End If
            If (Fr2200_2230.HasValue = true) Then
                command.Parameters(369).Value = CType(Fr2200_2230.Value,Boolean)
            Else
                command.Parameters(369).Value = Global.System.DBNull.Value
            End If
            If (Fr2230_2300.HasValue = true) Then
                command.Parameters(370).Value = CType(Fr2230_2300.Value,Boolean)
            Else
                command.Parameters(370).Value = Global.System.DBNull.Value
            End If
            If (Fr2300_2330.HasValue = true) Then
                command.Parameters(371).Value = CType(Fr2300_2330.Value,Boolean)
            Else
                command.Parameters(371).Value = Global.System.DBNull.Value
            End If
            If (Fr2330_2400.HasValue = true) Then
                command.Parameters(372).Value = CType(Fr2330_2400.Value,Boolean)
            Else
                command.Parameters(372).Value = Global.System.DBNull.Value
            End If
            If (RebootTime.HasValue = true) Then
                command.Parameters(373).Value = CType(RebootTime.Value,Integer)
            Else
                command.Parameters(373).Value = Global.System.DBNull.Value
            End If
            If (RebootMo.HasValue = true) Then
                command.Parameters(374).Value = CType(RebootMo.Value,Boolean)
            Else
                command.Parameters(374).Value = Global.System.DBNull.Value
            End If
            If (RebootTu.HasValue = true) Then
                command.Parameters(375).Value = CType(RebootTu.Value,Boolean)
            Else
                command.Parameters(375).Value = Global.System.DBNull.Value
            End If
            If (RebootWe.HasValue = true) Then
                command.Parameters(376).Value = CType(RebootWe.Value,Boolean)
            Else
                command.Parameters(376).Value = Global.System.DBNull.Value
            End If
            If (RebootTh.HasValue = true) Then
                command.Parameters(377).Value = CType(RebootTh.Value,Boolean)
            Else
                command.Parameters(377).Value = Global.System.DBNull.Value
            End If
            If (RebootFr.HasValue = true) Then
                command.Parameters(378).Value = CType(RebootFr.Value,Boolean)
            Else
                command.Parameters(378).Value = Global.System.DBNull.Value
            End If
            If (RebootSa.HasValue = true) Then
                command.Parameters(379).Value = CType(RebootSa.Value,Boolean)
            Else
                command.Parameters(379).Value = Global.System.DBNull.Value
            End If
            If (RebootSu.HasValue = true) Then
                command.Parameters(380).Value = CType(RebootSu.Value,Boolean)
            Else
                command.Parameters(380).Value = Global.System.DBNull.Value
            End If
            Dim previousConnectionState As Global.System.Data.ConnectionState = command.Connection.State
            If ((command.Connection.State And Global.System.Data.ConnectionState.Open)  _
                        <> Global.System.Data.ConnectionState.Open) Then
                command.Connection.Open
            End If
            Try 
                Dim returnValue As Integer = command.ExecuteNonQuery
                Return returnValue
            Finally
                If (previousConnectionState = Global.System.Data.ConnectionState.Closed) Then
                    command.Connection.Close
                End If
            End Try
        End Function
        
    End Class
    
End Namespace
