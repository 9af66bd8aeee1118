' Declares the controls and private state of a Windows Forms dialog built around a themed wizard.
' Its pages collect a screen name, location and contact details, working days, a grid of numbered
' check boxes for each day, and settings for a clock display. Every control is a Friend WithEvents
' field, so other code in the same assembly can reach it. Any method in this partial class with a
' matching Handles clause is wired to the control automatically, and stays wired if the field is
' reassigned. The x-prefixed private fields at the end hold the location and time display choices
' as plain strings, integers and booleans. The DesignerGenerated attribute marks the class as
' maintained by the Windows Forms designer, so hand edits to these declarations can be overwritten
' when the form is next edited visually.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class EditScreenEdit
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WizardEditScreen hosts every page declared below. The welcome page and the completion page
    ''' use their own ThemedWizard types, while each step between them is an InteriorPage.
    ''' </summary>
    Friend WithEvents WizardEditScreen As KellermanSoftware.ThemedWizard.Wizard
    Friend WithEvents WizWelcomePage As KellermanSoftware.ThemedWizard.WelcomePage
    Friend WithEvents WizFinish As KellermanSoftware.ThemedWizard.CompletionPage
    ''' <summary>
    ''' The page fields are named after the data they gather rather than given a control prefix. So
    ''' ScreenName is a wizard page, and the text typed on it lives in tbScreenName. Keep the two
    ''' apart when searching or renaming.
    ''' </summary>
    Friend WithEvents ScreenName As KellermanSoftware.ThemedWizard.InteriorPage
    Friend WithEvents LocationDetails As KellermanSoftware.ThemedWizard.InteriorPage
    Friend WithEvents WorkingDays As KellermanSoftware.ThemedWizard.InteriorPage
    ''' <summary>
    ''' There is one InteriorPage per weekday, Monday through Sunday. Each page has a same-named
    ''' check box on the WorkingDays page, for example Monday and cbMonday, and for Monday and
    ''' Tuesday a panel holding that day's numbered boxes.
    ''' </summary>
    Friend WithEvents Monday As KellermanSoftware.ThemedWizard.InteriorPage
    Friend WithEvents Tuesday As KellermanSoftware.ThemedWizard.InteriorPage
    Friend WithEvents Wednesday As KellermanSoftware.ThemedWizard.InteriorPage
    Friend WithEvents Thursday As KellermanSoftware.ThemedWizard.InteriorPage
    Friend WithEvents Friday As KellermanSoftware.ThemedWizard.InteriorPage
    Friend WithEvents Saturday As KellermanSoftware.ThemedWizard.InteriorPage
    Friend WithEvents Sunday As KellermanSoftware.ThemedWizard.InteriorPage
    Friend WithEvents tbScreenName As System.Windows.Forms.TextBox
    Friend WithEvents lblScreenName As System.Windows.Forms.Label
    ''' <summary>
    ''' pnlLocationDetails groups the location and contact inputs. Each tb text box pairs with the
    ''' lbl label that has the same suffix, for example tbZip with lblZip and tbAdd1 with lblAdd1.
    ''' Rename both together so the pairing stays readable.
    ''' </summary>
    Friend WithEvents pnlLocationDetails As System.Windows.Forms.Panel
    Friend WithEvents tbEmail As System.Windows.Forms.TextBox
    Friend WithEvents tbPhone As System.Windows.Forms.TextBox
    Friend WithEvents tbZip As System.Windows.Forms.TextBox
    Friend WithEvents tbState As System.Windows.Forms.TextBox
    Friend WithEvents tbCity As System.Windows.Forms.TextBox
    Friend WithEvents tbAdd2 As System.Windows.Forms.TextBox
    Friend WithEvents tbAdd1 As System.Windows.Forms.TextBox
    Friend WithEvents tbLocName As System.Windows.Forms.TextBox
    Friend WithEvents lblLocName As System.Windows.Forms.Label
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents lblPhone As System.Windows.Forms.Label
    Friend WithEvents lblZip As System.Windows.Forms.Label
    Friend WithEvents lblState As System.Windows.Forms.Label
    Friend WithEvents lblCity As System.Windows.Forms.Label
    Friend WithEvents lblAdd2 As System.Windows.Forms.Label
    Friend WithEvents lblAdd1 As System.Windows.Forms.Label
    Friend WithEvents tbContactPerson As System.Windows.Forms.TextBox
    Friend WithEvents lblContactPerson As System.Windows.Forms.Label
    ''' <summary>
    ''' These are the working-day switches, declared from Sunday back to Monday. Field declaration
    ''' order has no effect on on-screen layout or tab order, because those come from each control's
    ''' own properties.
    ''' </summary>
    Friend WithEvents cbSunday As System.Windows.Forms.CheckBox
    Friend WithEvents cbSaturday As System.Windows.Forms.CheckBox
    Friend WithEvents cbFriday As System.Windows.Forms.CheckBox
    Friend WithEvents cbThursday As System.Windows.Forms.CheckBox
    Friend WithEvents cbWednesday As System.Windows.Forms.CheckBox
    Friend WithEvents cbTuesday As System.Windows.Forms.CheckBox
    Friend WithEvents cbMonday As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' pnlMonday holds the Monday boxes cbMo1 to cbMo48, declared from 48 down to 1. The number in
    ''' each name is the only index, and no array ties the boxes together. Code that walks them in
    ''' sequence has to list them or build their names, so adding or removing a box means updating
    ''' that code as well.
    ''' </summary>
    Friend WithEvents pnlMonday As System.Windows.Forms.Panel
    Friend WithEvents cbMo48 As System.Windows.Forms.CheckBox
    Friend WithEvents cbMo47 As System.Windows.Forms.CheckBox
    Friend WithEvents cbMo46 As System.Windows.Forms.CheckBox
    Friend WithEvents cbMo45 As System.Windows.Forms.CheckBox
    Friend WithEvents cbMo44 As System.Windows.Forms.CheckBox
    Friend WithEvents cbMo43 As System.Windows.Forms.CheckBox
    Friend WithEvents cbMo42 As System.Windows.Forms.CheckBox
    Friend WithEvents cbMo41 As System.Windows.Forms.CheckBox
    Friend WithEvents cbMo40 As System.Windows.Forms.CheckBox
    Friend WithEvents cbMo39 As System.Windows.Forms.CheckBox
    Friend WithEvents cbMo38 As System.Windows.Forms.CheckBox
    Friend WithEvents cbMo37 As System.Windows.Forms.CheckBox
    Friend WithEvents cbMo36 As System.Windows.Forms.CheckBox
    Friend WithEvents cbMo35 As System.Windows.Forms.CheckBox
    Friend WithEvents cbMo34 As System.Windows.Forms.CheckBox
    Friend WithEvents cbMo33 As System.Windows.Forms.CheckBox
    Friend WithEvents cbMo32 As System.Windows.Forms.CheckBox
    Friend WithEvents cbMo31 As System.Windows.Forms.CheckBox
    Friend WithEvents cbMo30 As System.Windows.Forms.CheckBox
    Friend WithEvents cbMo29 As System.Windows.Forms.CheckBox
    Friend WithEvents cbMo28 As System.Windows.Forms.CheckBox
    Friend WithEvents cbMo27 As System.Windows.Forms.CheckBox
    Friend WithEvents cbMo26 As System.Windows.Forms.CheckBox
    Friend WithEvents cbMo25 As System.Windows.Forms.CheckBox
    Friend WithEvents cbMo24 As System.Windows.Forms.CheckBox
    Friend WithEvents cbMo23 As System.Windows.Forms.CheckBox
    Friend WithEvents cbMo22 As System.Windows.Forms.CheckBox
    Friend WithEvents cbMo21 As System.Windows.Forms.CheckBox
    Friend WithEvents cbMo20 As System.Windows.Forms.CheckBox
    Friend WithEvents cbMo19 As System.Windows.Forms.CheckBox
    Friend WithEvents cbMo18 As System.Windows.Forms.CheckBox
    Friend WithEvents cbMo17 As System.Windows.Forms.CheckBox
    Friend WithEvents cbMo16 As System.Windows.Forms.CheckBox
    Friend WithEvents cbMo15 As System.Windows.Forms.CheckBox
    Friend WithEvents cbMo14 As System.Windows.Forms.CheckBox
    Friend WithEvents cbMo13 As System.Windows.Forms.CheckBox
    Friend WithEvents cbMo12 As System.Windows.Forms.CheckBox
    Friend WithEvents cbMo11 As System.Windows.Forms.CheckBox
    Friend WithEvents cbMo10 As System.Windows.Forms.CheckBox
    Friend WithEvents cbMo9 As System.Windows.Forms.CheckBox
    Friend WithEvents cbMo8 As System.Windows.Forms.CheckBox
    Friend WithEvents cbMo7 As System.Windows.Forms.CheckBox
    Friend WithEvents cbMo6 As System.Windows.Forms.CheckBox
    Friend WithEvents cbMo5 As System.Windows.Forms.CheckBox
    Friend WithEvents cbMo4 As System.Windows.Forms.CheckBox
    Friend WithEvents cbMo3 As System.Windows.Forms.CheckBox
    Friend WithEvents cbMo2 As System.Windows.Forms.CheckBox
    Friend WithEvents cbMo1 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Tuesday follows the same scheme: pnlTuesday holds cbTu1 to cbTu48. The two-letter day prefix
    ''' plus the number identifies each box.
    ''' </summary>
    Friend WithEvents pnlTuesday As System.Windows.Forms.Panel
    Friend WithEvents cbTu48 As System.Windows.Forms.CheckBox
    Friend WithEvents cbTu47 As System.Windows.Forms.CheckBox
    Friend WithEvents cbTu46 As System.Windows.Forms.CheckBox
    Friend WithEvents cbTu45 As System.Windows.Forms.CheckBox
    Friend WithEvents cbTu44 As System.Windows.Forms.CheckBox
    Friend WithEvents cbTu43 As System.Windows.Forms.CheckBox
    Friend WithEvents cbTu42 As System.Windows.Forms.CheckBox
    Friend WithEvents cbTu41 As System.Windows.Forms.CheckBox
    Friend WithEvents cbTu40 As System.Windows.Forms.CheckBox
    Friend WithEvents cbTu39 As System.Windows.Forms.CheckBox
    Friend WithEvents cbTu38 As System.Windows.Forms.CheckBox
    Friend WithEvents cbTu37 As System.Windows.Forms.CheckBox
    Friend WithEvents cbTu36 As System.Windows.Forms.CheckBox
    Friend WithEvents cbTu35 As System.Windows.Forms.CheckBox
    Friend WithEvents cbTu34 As System.Windows.Forms.CheckBox
    Friend WithEvents cbTu33 As System.Windows.Forms.CheckBox
    Friend WithEvents cbTu32 As System.Windows.Forms.CheckBox
    Friend WithEvents cbTu31 As System.Windows.Forms.CheckBox
    Friend WithEvents cbTu30 As System.Windows.Forms.CheckBox
    Friend WithEvents cbTu29 As System.Windows.Forms.CheckBox
    Friend WithEvents cbTu28 As System.Windows.Forms.CheckBox
    Friend WithEvents cbTu27 As System.Windows.Forms.CheckBox
    Friend WithEvents cbTu26 As System.Windows.Forms.CheckBox
    Friend WithEvents cbTu25 As System.Windows.Forms.CheckBox
    Friend WithEvents cbTu24 As System.Windows.Forms.CheckBox
    Friend WithEvents cbTu23 As System.Windows.Forms.CheckBox
    Friend WithEvents cbTu22 As System.Windows.Forms.CheckBox
    Friend WithEvents cbTu21 As System.Windows.Forms.CheckBox
    Friend WithEvents cbTu20 As System.Windows.Forms.CheckBox
    Friend WithEvents cbTu19 As System.Windows.Forms.CheckBox
    Friend WithEvents cbTu18 As System.Windows.Forms.CheckBox
    Friend WithEvents cbTu17 As System.Windows.Forms.CheckBox
    Friend WithEvents cbTu16 As System.Windows.Forms.CheckBox
    Friend WithEvents cbTu15 As System.Windows.Forms.CheckBox
    Friend WithEvents cbTu14 As System.Windows.Forms.CheckBox
    Friend WithEvents cbTu13 As System.Windows.Forms.CheckBox
    Friend WithEvents cbTu12 As System.Windows.Forms.CheckBox
    Friend WithEvents cbTu11 As System.Windows.Forms.CheckBox
    Friend WithEvents cbTu10 As System.Windows.Forms.CheckBox
    Friend WithEvents cbTu9 As System.Windows.Forms.CheckBox
    Friend WithEvents cbTu8 As System.Windows.Forms.CheckBox
    Friend WithEvents cbTu7 As System.Windows.Forms.CheckBox
    Friend WithEvents cbTu6 As System.Windows.Forms.CheckBox
    Friend WithEvents cbTu5 As System.Windows.Forms.CheckBox
    Friend WithEvents cbTu4 As System.Windows.Forms.CheckBox
    Friend WithEvents cbTu3 As System.Windows.Forms.CheckBox
    Friend WithEvents cbTu2 As System.Windows.Forms.CheckBox
    Friend WithEvents cbTu1 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The We and Su boxes use the same naming: a two-letter day prefix followed by the number.
    ''' </summary>
    Friend WithEvents pnlWednesday As System.Windows.Forms.Panel
    Friend WithEvents cbWe48 As System.Windows.Forms.CheckBox
    Friend WithEvents cbWe47 As System.Windows.Forms.CheckBox
    Friend WithEvents cbWe46 As System.Windows.Forms.CheckBox
    Friend WithEvents cbWe45 As System.Windows.Forms.CheckBox
    Friend WithEvents cbWe44 As System.Windows.Forms.CheckBox
    Friend WithEvents cbWe43 As System.Windows.Forms.CheckBox
    Friend WithEvents cbWe42 As System.Windows.Forms.CheckBox
    Friend WithEvents cbWe41 As System.Windows.Forms.CheckBox
    Friend WithEvents cbWe40 As System.Windows.Forms.CheckBox
    Friend WithEvents cbWe39 As System.Windows.Forms.CheckBox
    Friend WithEvents cbSu3 As System.Windows.Forms.CheckBox
    Friend WithEvents cbSu2 As System.Windows.Forms.CheckBox
    Friend WithEvents cbSu1 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' The ErrorProvider shows an icon beside whichever control it is given an error message for.
    ''' This lets the wizard flag a bad entry in place instead of interrupting the user with a
    ''' message box.
    ''' </summary>
    Friend WithEvents epValidation As System.Windows.Forms.ErrorProvider
    ''' <summary>
    ''' This page's Panel1 holds the four radio-button groups and the colour group that together
    ''' configure the time display.
    ''' </summary>
    Friend WithEvents SetTimeDisplay As KellermanSoftware.ThemedWizard.InteriorPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Radio buttons inside the same GroupBox are mutually exclusive, so checking one clears the
    ''' others in its box. Each of gbShowTime, gbTimeStyle, gbTimeSize and gbTimePosition therefore
    ''' yields exactly one selected suffix, such as Y or N, 12H or 24H, S, M or L, or TL, TR, BL or
    ''' BR. If a button is moved into a different box, it joins that box's exclusive set instead.
    ''' </summary>
    Friend WithEvents gbShowTime As System.Windows.Forms.GroupBox
    Friend WithEvents rbShowTimeY As System.Windows.Forms.RadioButton
    Friend WithEvents rbShowTimeN As System.Windows.Forms.RadioButton
    Friend WithEvents gbTimeStyle As System.Windows.Forms.GroupBox
    Friend WithEvents gbTimeSize As System.Windows.Forms.GroupBox
    Friend WithEvents rbTimeSizeM As System.Windows.Forms.RadioButton
    Friend WithEvents rbTimeSizeS As System.Windows.Forms.RadioButton
    Friend WithEvents rbTimeStyle24H As System.Windows.Forms.RadioButton
    Friend WithEvents rbTimeStyle12H As System.Windows.Forms.RadioButton
    Friend WithEvents rbTimeSizeL As System.Windows.Forms.RadioButton
    Friend WithEvents gbTimePosition As System.Windows.Forms.GroupBox
    Friend WithEvents rbTimePositionBL As System.Windows.Forms.RadioButton
    Friend WithEvents rbTimePositionTR As System.Windows.Forms.RadioButton
    Friend WithEvents rbTimePositionTL As System.Windows.Forms.RadioButton
    Friend WithEvents rbTimePositionBR As System.Windows.Forms.RadioButton
    Friend WithEvents gbTimeColors As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' These two buttons sit beside the BGColor and TextColor dialogs. A ColorDialog reports the
    ''' chosen colour through its Color property only after ShowDialog returns OK. If the user
    ''' cancels, the property keeps its previous value.
    ''' </summary>
    Friend WithEvents btnTimeTextColor As System.Windows.Forms.Button
    Friend WithEvents btnTimeBackColor As System.Windows.Forms.Button
    Friend WithEvents BGColor As System.Windows.Forms.ColorDialog
    Friend WithEvents TextColor As System.Windows.Forms.ColorDialog
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread. A handler can therefore update labels
    ''' such as lblSample directly, without marshalling through Invoke. Tick only fires while the
    ''' timer is enabled.
    ''' </summary>
    Friend WithEvents TimeTimer As System.Windows.Forms.Timer
    Friend WithEvents lblSample As System.Windows.Forms.Label
    ''' <summary>
    ''' The lblR2 labels follow the page names: one each for WorkingDays and SetTimeDisplay, and one
    ''' per weekday page from Monday to Sunday.
    ''' </summary>
    Friend WithEvents lblR2WorkingDays As System.Windows.Forms.Label
    Friend WithEvents lblR2SetTimeDisplay As System.Windows.Forms.Label
    Friend WithEvents lblR2Monday As System.Windows.Forms.Label
    Friend WithEvents lblR2Tuesday As System.Windows.Forms.Label
    Friend WithEvents lblR2Wednesday As System.Windows.Forms.Label
    Friend WithEvents lblR2Thursday As System.Windows.Forms.Label
    Friend WithEvents lblR2Friday As System.Windows.Forms.Label
    Friend WithEvents lblR2Saturday As System.Windows.Forms.Label
    Friend WithEvents lblR2Sunday As System.Windows.Forms.Label

    Private xFunctionName As String
    Private xValue As String
    'License Variables
    'Location Variables
    Private xLocationID As Integer
    ''' <summary>
    ''' Location name and account type are kept as plain strings, separate from the text boxes.
    ''' Copying between these fields and the controls is a separate step, so the two can differ
    ''' until that copy happens.
    ''' </summary>
    Private xLocationName As String
    Private xAccountType As String
    ''' <summary>
    ''' xShowTime is the only boolean among the display settings, matching the yes or no choice of
    ''' the rbShowTime buttons. Style, size, position and font are strings, so the code that reads
    ''' them compares text values.
    ''' </summary>
    Private xShowTime As Boolean
    Private xTimeStyle As String
    Private xTimeSize As String
    Private xTimePosition As String
    Private xTimeFont As String
    ''' <summary>
    ''' Colours are stored as String rather than System.Drawing.Color. Any value taken from a
    ''' ColorDialog has to be converted to text before it is stored here, and converted back before
    ''' it is applied to a control.
    ''' </summary>
    Private xTimeBackColor As String
    Private xTimeTextColor As String

    'Program Variables

    Private xHourText As String
    ''' <summary>
    ''' The hour, minute, AM or PM part and the full current time are held as separate strings.
    ''' Formatting into 12-hour or 24-hour text happens before the value reaches these fields, so
    ''' they carry already formatted text rather than numbers.
    ''' </summary>
    Private xMinText As String
    Private xAMPM As String
    Private xCurrentTime As String
End Class
