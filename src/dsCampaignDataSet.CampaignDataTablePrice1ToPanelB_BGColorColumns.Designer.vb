Partial Public Class dsCampaignDataSet
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CampaignDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Price1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrice1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Price2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrice2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Price3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrice3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Price4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrice4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Price5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrice5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Price6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrice6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Price7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrice7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Price8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrice8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Price9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrice9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Price10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrice10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Product1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnProduct1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Product2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnProduct2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Product3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnProduct3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Product4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnProduct4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Product5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnProduct5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Product6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnProduct6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Product7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnProduct7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Product8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnProduct8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Product9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnProduct9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Product10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnProduct10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Image1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnImage1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Image2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnImage2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Image3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnImage3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Image4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnImage4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Image5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnImage5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Image6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnImage6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Image7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnImage7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Image8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnImage8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Image9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnImage9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Image10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnImage10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Desc2_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDesc2_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Desc2_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDesc2_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Desc2_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDesc2_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Desc2_4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDesc2_4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Desc2_5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDesc2_5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Desc2_6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDesc2_6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Desc2_7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDesc2_7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Desc2_8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDesc2_8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Desc2_9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDesc2_9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Desc2_10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDesc2_10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Price2_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrice2_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Price2_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrice2_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Price2_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrice2_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Price2_4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrice2_4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Price2_5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrice2_5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Price2_6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrice2_6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Price2_7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrice2_7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Price2_8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrice2_8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Price2_9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrice2_9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Price2_10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrice2_10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Product2_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnProduct2_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Product2_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnProduct2_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Product2_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnProduct2_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Product2_4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnProduct2_4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Product2_5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnProduct2_5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Product2_6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnProduct2_6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Product2_7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnProduct2_7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Product2_8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnProduct2_8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Product2_9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnProduct2_9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Product2_10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnProduct2_10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Image2_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnImage2_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Image2_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnImage2_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Image2_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnImage2_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Image2_4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnImage2_4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Image2_5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnImage2_5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Image2_6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnImage2_6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Image2_7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnImage2_7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Image2_8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnImage2_8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Image2_9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnImage2_9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Image2_10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnImage2_10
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
        Public ReadOnly Property UpdateRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUpdateRef
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property ReadyForDisplayColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReadyForDisplay
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AdOnLocalDriveColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdOnLocalDrive
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AdOnLocalDrive2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdOnLocalDrive2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property TemplateAvailableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTemplateAvailable
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LayoutAvailableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLayoutAvailable
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FlashAvailableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlashAvailable
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FlashAvailable2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFlashAvailable2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property LogoAvailableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLogoAvailable
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property GraphicAvailableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnGraphicAvailable
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property AdType2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdType2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property MediaType2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMediaType2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Description2_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription2_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Description2_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription2_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Description2_3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription2_3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property BusinessName2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnBusinessName2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Add2_1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdd2_1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Add2_2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAdd2_2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property City2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCity2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property State2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnState2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Zip2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnZip2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Phone2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPhone2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Fax2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFax2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Email2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmail2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Website2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnWebsite2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Logo2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLogo2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Graphic2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnGraphic2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property FileSize2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFileSize2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Image1AvailableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImage1Available
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Image2AvailableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImage2Available
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Image3AvailableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImage3Available
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Image4AvailableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImage4Available
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Image5AvailableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImage5Available
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Image6AvailableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImage6Available
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Image7AvailableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImage7Available
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Image8AvailableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImage8Available
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Image9AvailableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImage9Available
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Image10AvailableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImage10Available
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PageTitle2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnPageTitle2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Image2_1AvailableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImage2_1Available
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Image2_2AvailableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImage2_2Available
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Image2_3AvailableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImage2_3Available
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Image2_4AvailableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImage2_4Available
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Image2_5AvailableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImage2_5Available
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Image2_6AvailableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImage2_6Available
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Image2_7AvailableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImage2_7Available
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Image2_8AvailableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImage2_8Available
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Image2_9AvailableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImage2_9Available
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Image2_10AvailableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImage2_10Available
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PanelA_BGColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPanelA_BGColor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property PanelB_BGColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPanelB_BGColor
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As CampaignRow
            Get
                Return CType(Me.Rows(index),CampaignRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Overloads Sub AddCampaignRow(ByVal row As CampaignRow)
            Me.Rows.Add(row)
        End Sub
        
    End Class
    
 End Class
