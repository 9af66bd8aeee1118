' Declares the designer-managed half of a Windows Forms window whose controls form a weekly
' half-hour grid: TableLayoutPanel fields numbered 44 to 52 are each followed by seven PictureBox
' fields, one per weekday abbreviation, named by a time span such as 2330_2400. Every control is a
' Friend WithEvents field, so Handles clauses in other parts of this partial class can bind to its
' events, and assigning a new control to a field moves those bindings with it. The
' DesignerGenerated attribute marks the class as one the Windows Forms designer rewrites, so hand
' edits to these declarations can be overwritten.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ScreenDetails
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents SplitContainer_Location As System.Windows.Forms.SplitContainer
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' Panel numbers step down by one for each half hour earlier: 52 comes just before the 2330 to
    ''' 2400 boxes and 44 just before the 1930 to 2000 box, so the 2030 slot pairs with panel 46.
    ''' </summary>
    Friend WithEvents TableLayoutPanel52 As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' Box names read pb, start time, end time, then day, each span being 30 minutes; 2330_2400 is
    ''' the final half hour before midnight. Fields are declared in the order Fr, Sa, Su, Th, Mo,
    ''' Tu, We, and that order has no runtime effect on where a box appears.
    ''' </summary>
    Friend WithEvents pb2330_2400_Fr As System.Windows.Forms.PictureBox
    Friend WithEvents pb2330_2400_Sa As System.Windows.Forms.PictureBox
    Friend WithEvents pb2330_2400_Su As System.Windows.Forms.PictureBox
    Friend WithEvents pb2330_2400_Th As System.Windows.Forms.PictureBox
    Friend WithEvents pb2330_2400_Mo As System.Windows.Forms.PictureBox
    Friend WithEvents pb2330_2400_Tu As System.Windows.Forms.PictureBox
    Friend WithEvents pb2330_2400_We As System.Windows.Forms.PictureBox
    Friend WithEvents TableLayoutPanel51 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pb2300_2330_Fr As System.Windows.Forms.PictureBox
    Friend WithEvents pb2300_2330_Sa As System.Windows.Forms.PictureBox
    Friend WithEvents pb2300_2330_Su As System.Windows.Forms.PictureBox
    Friend WithEvents pb2300_2330_Th As System.Windows.Forms.PictureBox
    Friend WithEvents pb2300_2330_Mo As System.Windows.Forms.PictureBox
    Friend WithEvents pb2300_2330_Tu As System.Windows.Forms.PictureBox
    Friend WithEvents pb2300_2330_We As System.Windows.Forms.PictureBox
    Friend WithEvents TableLayoutPanel50 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pb2230_2300_Fr As System.Windows.Forms.PictureBox
    Friend WithEvents pb2230_2300_Sa As System.Windows.Forms.PictureBox
    Friend WithEvents pb2230_2300_Su As System.Windows.Forms.PictureBox
    Friend WithEvents pb2230_2300_Th As System.Windows.Forms.PictureBox
    Friend WithEvents pb2230_2300_Mo As System.Windows.Forms.PictureBox
    Friend WithEvents pb2230_2300_Tu As System.Windows.Forms.PictureBox
    Friend WithEvents pb2230_2300_We As System.Windows.Forms.PictureBox
    Friend WithEvents TableLayoutPanel49 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pb2200_2230_Fr As System.Windows.Forms.PictureBox
    Friend WithEvents pb2200_2230_Sa As System.Windows.Forms.PictureBox
    Friend WithEvents pb2200_2230_Su As System.Windows.Forms.PictureBox
    Friend WithEvents pb2200_2230_Th As System.Windows.Forms.PictureBox
    Friend WithEvents pb2200_2230_Mo As System.Windows.Forms.PictureBox
    Friend WithEvents pb2200_2230_Tu As System.Windows.Forms.PictureBox
    Friend WithEvents pb2200_2230_We As System.Windows.Forms.PictureBox
    Friend WithEvents TableLayoutPanel48 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pb2130_2200_Fr As System.Windows.Forms.PictureBox
    Friend WithEvents pb2130_2200_Sa As System.Windows.Forms.PictureBox
    Friend WithEvents pb2130_2200_Su As System.Windows.Forms.PictureBox
    Friend WithEvents pb2130_2200_Th As System.Windows.Forms.PictureBox
    Friend WithEvents pb2130_2200_Mo As System.Windows.Forms.PictureBox
    Friend WithEvents pb2130_2200_Tu As System.Windows.Forms.PictureBox
    Friend WithEvents pb2130_2200_We As System.Windows.Forms.PictureBox
    Friend WithEvents TableLayoutPanel47 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pb2100_2130_Fr As System.Windows.Forms.PictureBox
    Friend WithEvents pb2100_2130_Sa As System.Windows.Forms.PictureBox
    Friend WithEvents pb2100_2130_Su As System.Windows.Forms.PictureBox
    Friend WithEvents pb2100_2130_Th As System.Windows.Forms.PictureBox
    Friend WithEvents pb2100_2130_Mo As System.Windows.Forms.PictureBox
    Friend WithEvents pb2100_2130_Tu As System.Windows.Forms.PictureBox
    Friend WithEvents pb2100_2130_We As System.Windows.Forms.PictureBox
    Friend WithEvents TableLayoutPanel46 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pb2030_2100_Fr As System.Windows.Forms.PictureBox
    Friend WithEvents pb2030_2100_Sa As System.Windows.Forms.PictureBox
    Friend WithEvents pb2030_2100_Su As System.Windows.Forms.PictureBox
    Friend WithEvents pb2030_2100_Th As System.Windows.Forms.PictureBox
    Friend WithEvents pb2030_2100_Mo As System.Windows.Forms.PictureBox
    Friend WithEvents pb2030_2100_Tu As System.Windows.Forms.PictureBox
    Friend WithEvents pb2030_2100_We As System.Windows.Forms.PictureBox
    Friend WithEvents TableLayoutPanel45 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents pb2000_2030_Fr As System.Windows.Forms.PictureBox
    Friend WithEvents pb2000_2030_Sa As System.Windows.Forms.PictureBox
    Friend WithEvents pb2000_2030_Su As System.Windows.Forms.PictureBox
    Friend WithEvents pb2000_2030_Th As System.Windows.Forms.PictureBox
    Friend WithEvents pb2000_2030_Mo As System.Windows.Forms.PictureBox
    Friend WithEvents pb2000_2030_Tu As System.Windows.Forms.PictureBox
    Friend WithEvents pb2000_2030_We As System.Windows.Forms.PictureBox
    Friend WithEvents TableLayoutPanel44 As System.Windows.Forms.TableLayoutPanel
    ''' <summary>
    ''' Continues the naming pattern one half hour before the 2000_2030 group; a new slot needs its
    ''' own field named in the same pbHHMM_HHMM_Day form.
    ''' </summary>
    Friend WithEvents pb1930_2000_Fr As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Private, so only code inside this partial class can read or set it; it starts as Nothing
    ''' until assigned, so any comparison against it must allow for that.
    ''' </summary>
    Private xFunctionName As String
    ''' <summary>
    ''' Like xFunctionName, a private string that holds Nothing until some code in this class
    ''' assigns it.
    ''' </summary>
    Private xValue As String




End Class
