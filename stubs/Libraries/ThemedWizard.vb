' Stands in for the KellermanSoftware ThemedWizard control (a commercial wizard library that no package
' registry serves): a small working wizard written from the calls the program makes, with only the members
' the program uses.
'
' The wizard parents, docks and shows its pages itself: the designers add pages only to WizardPages. Back
' and Next raise their event before the page moves; a handler that sets args.Cancel has set
' CurrentPageIndex itself, and the wizard then does not step. Finish, Cancel and Help handlers may close the
' form, so the wizard touches nothing of itself after raising them.
'
' NextButtonEnabled is read as the state of the Next button for the page on show: every move to a page
' (including the first page being shown) enables Next again when a later page exists. A designer's False
' therefore lasts only until the pages are added, as TemplateAddNew needs to reach its second page.
Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace KellermanSoftware.ThemedWizard

    Public Delegate Sub WizardClickEventHandler(ByVal sender As Wizard, ByVal args As WizardClickEventArgs)
    Public Delegate Sub WizardNextButtonClickEventHandler(ByVal sender As Wizard, ByVal args As WizardNextButtonClickEventArgs)

    Public Class WizardClickEventArgs
        Inherits EventArgs
        ''' <summary>Set by a Back or Next handler that has moved the wizard itself.</summary>
        Public Property Cancel As Boolean
    End Class

    Public Class WizardNextButtonClickEventArgs
        Inherits WizardClickEventArgs
    End Class

    Public Class WizardPageCollection
        Inherits Collection(Of WizardPage)

        Private ReadOnly _wizard As Wizard

        Friend Sub New(ByVal wizard As Wizard)
            _wizard = wizard
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As WizardPage)
            MyBase.InsertItem(index, item)
            _wizard.PageAdded(item)
        End Sub
    End Class

    <DefaultEvent("NextButtonClick")>
    Public Class Wizard
        Inherits UserControl

        Private ReadOnly _pages As WizardPageCollection
        Private ReadOnly _host As New Panel With {.Dock = DockStyle.Fill}
        Private ReadOnly _strip As New Panel With {.Dock = DockStyle.Bottom, .Height = 44}
        Private ReadOnly _btnHelp As New Button With {.Text = "&Help"}
        Private ReadOnly _btnBack As New Button With {.Text = "< &Back"}
        Private ReadOnly _btnNext As New Button With {.Text = "&Next >"}
        Private ReadOnly _btnFinish As New Button With {.Text = "&Finish"}
        Private ReadOnly _btnCancel As New Button With {.Text = "Cancel"}
        Private _current As Integer = -1
        Private _nextEnabled As Boolean = True
        Private _finishEnabled As Boolean = True
        Private _separateFinish As Boolean

        Public Event BackButtonClick As WizardClickEventHandler
        Public Event NextButtonClick As WizardNextButtonClickEventHandler
        Public Event FinishButtonClick As WizardClickEventHandler
        Public Event CancelButtonClick As WizardClickEventHandler
        Public Event HelpButtonClick As WizardClickEventHandler

        Public Sub New()
            _pages = New WizardPageCollection(Me)
            _strip.Controls.AddRange(New Control() {_btnHelp, _btnBack, _btnNext, _btnFinish, _btnCancel})
            AddHandler _strip.Paint, Sub(s, e) e.Graphics.DrawLine(SystemPens.ControlDark, 0, 0, _strip.Width, 0)
            ' A form that scales by font resizes the strip and its buttons one after the other, in either order:
            ' each of them places the buttons again.
            For Each c As Control In New Control() {_strip, _btnHelp, _btnBack, _btnNext, _btnFinish, _btnCancel}
                AddHandler c.Resize, Sub(s, e) LayoutButtons()
            Next
            AddHandler _btnBack.Click, AddressOf OnBack
            AddHandler _btnNext.Click, AddressOf OnNext
            AddHandler _btnFinish.Click, Sub(s, e) RaiseEvent FinishButtonClick(Me, New WizardClickEventArgs())
            AddHandler _btnCancel.Click, Sub(s, e) RaiseEvent CancelButtonClick(Me, New WizardClickEventArgs())
            AddHandler _btnHelp.Click, Sub(s, e) RaiseEvent HelpButtonClick(Me, New WizardClickEventArgs())
            ' The strip is added last so that it docks first and the page host fills the rest.
            Controls.Add(_host)
            Controls.Add(_strip)
            UpdateButtons()
        End Sub

        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property WizardPages As WizardPageCollection
            Get
                Return _pages
            End Get
        End Property

        ''' <summary>Setting it shows that page at once and raises no event.</summary>
        <Browsable(False)>
        Public Property CurrentPageIndex As Integer
            Get
                Return _current
            End Get
            Set(ByVal value As Integer)
                ShowPage(value)
            End Set
        End Property

        Public Property NextButtonEnabled As Boolean
            Get
                Return _nextEnabled
            End Get
            Set(ByVal value As Boolean)
                _nextEnabled = value
                UpdateButtons()
            End Set
        End Property

        Public Property FinishButtonEnabled As Boolean
            Get
                Return _finishEnabled
            End Get
            Set(ByVal value As Boolean)
                _finishEnabled = value
                UpdateButtons()
            End Set
        End Property

        ''' <summary>True: Finish is a button of its own. False: Next becomes Finish on the last page.</summary>
        Public Property SeparateFinishButton As Boolean
            Get
                Return _separateFinish
            End Get
            Set(ByVal value As Boolean)
                _separateFinish = value
                UpdateButtons()
                LayoutButtons()
            End Set
        End Property

        Friend Sub PageAdded(ByVal page As WizardPage)
            page.Owner = Me
            page.Visible = False
            page.Dock = DockStyle.Fill
            _host.Controls.Add(page)
            ShowPage(Math.Max(_current, 0))
        End Sub

        Private Sub ShowPage(ByVal index As Integer)
            If index < 0 OrElse index >= _pages.Count Then Throw New ArgumentOutOfRangeException("CurrentPageIndex")
            Dim page As WizardPage = _pages(index)
            _current = index
            page.Visible = True
            page.BringToFront()
            For Each other As WizardPage In _pages
                If other IsNot page Then other.Visible = False
            Next
            _nextEnabled = index < _pages.Count - 1
            UpdateButtons()
        End Sub

        Private ReadOnly Property OnLastPage As Boolean
            Get
                Return _current = _pages.Count - 1
            End Get
        End Property

        Private Sub UpdateButtons()
            _btnBack.Enabled = _current > 0
            _btnFinish.Visible = _separateFinish
            _btnFinish.Enabled = _finishEnabled
            If Not _separateFinish AndAlso _pages.Count > 0 AndAlso OnLastPage Then
                _btnNext.Text = "&Finish"
                _btnNext.Enabled = _finishEnabled
            Else
                _btnNext.Text = "&Next >"
                _btnNext.Enabled = _nextEnabled
            End If
        End Sub

        Private Sub LayoutButtons()
            Dim top As Integer = (_strip.Height - _btnNext.Height) \ 2
            Dim x As Integer = _strip.Width - 10
            For Each b As Button In New Button() {_btnCancel, _btnFinish, _btnNext, _btnBack}
                If b Is _btnFinish AndAlso Not _separateFinish Then Continue For
                x -= b.Width
                b.Location = New Point(x, top)
                x -= If(b Is _btnNext, 0, 8)
            Next
            _btnHelp.Location = New Point(10, top)
        End Sub

        Private Sub OnBack(ByVal sender As Object, ByVal e As EventArgs)
            Dim args As New WizardClickEventArgs()
            RaiseEvent BackButtonClick(Me, args)
            If IsDisposed OrElse args.Cancel Then Return
            If _current > 0 Then ShowPage(_current - 1)
        End Sub

        Private Sub OnNext(ByVal sender As Object, ByVal e As EventArgs)
            If Not _separateFinish AndAlso OnLastPage Then
                RaiseEvent FinishButtonClick(Me, New WizardClickEventArgs())
                Return
            End If
            Dim args As New WizardNextButtonClickEventArgs()
            RaiseEvent NextButtonClick(Me, args)
            If IsDisposed OrElse args.Cancel Then Return
            If _current < _pages.Count - 1 Then ShowPage(_current + 1)
        End Sub
    End Class

    ''' <summary>A page of the wizard; the wizard docks it to fill the area above its buttons.</summary>
    Public Class WizardPage
        Inherits Panel

        Friend Owner As Wizard
        Private _wizardColor As Color = SystemColors.ControlText
        Private _title As String = ""
        Private _subtitle As String = ""
        Private _icon As Image

        Public Sub New()
            SetStyle(ControlStyles.ResizeRedraw Or ControlStyles.OptimizedDoubleBuffer, True)
        End Sub

        ''' <summary>The page's position in its wizard's WizardPages (-1 when in none).</summary>
        <Browsable(False)>
        Public ReadOnly Property PageIndex As Integer
            Get
                If Owner Is Nothing Then Return -1
                Return Owner.WizardPages.IndexOf(Me)
            End Get
        End Property

        ''' <summary>The colour of the page's title text.</summary>
        Public Property WizardColor As Color
            Get
                Return _wizardColor
            End Get
            Set(ByVal value As Color)
                _wizardColor = value
                Invalidate()
            End Set
        End Property

        ''' <summary>Title, Subtitle and Icon: shown by the pages that have a header (InteriorPage, WelcomePage).</summary>
        Public Property Title As String
            Get
                Return _title
            End Get
            Set(ByVal value As String)
                _title = value
                Invalidate()
            End Set
        End Property

        Public Property Subtitle As String
            Get
                Return _subtitle
            End Get
            Set(ByVal value As String)
                _subtitle = value
                Invalidate()
            End Set
        End Property

        Public Property Icon As Image
            Get
                Return _icon
            End Get
            Set(ByVal value As Image)
                _icon = value
                Invalidate()
            End Set
        End Property

        Protected Shared Sub DrawImage(ByVal g As Graphics, ByVal image As Image, ByVal bounds As Rectangle)
            If image IsNot Nothing Then g.DrawImage(image, bounds)
        End Sub
    End Class

    ''' <summary>A page with a header band that shows Title, Subtitle and Icon.</summary>
    Public Class InteriorPage
        Inherits WizardPage

        Private Const HeaderHeight As Integer = 64
        Private _headerImage As Image

        Public Property HeaderPanelBackgroundImage As Image
            Get
                Return _headerImage
            End Get
            Set(ByVal value As Image)
                _headerImage = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            Dim header As New Rectangle(0, 0, Width, HeaderHeight)
            If _headerImage Is Nothing Then g.FillRectangle(Brushes.White, header) Else DrawImage(g, _headerImage, header)
            DrawImage(g, Icon, New Rectangle(Width - HeaderHeight + 8, 8, HeaderHeight - 16, HeaderHeight - 16))
            Using titleFont As New Font(Font, FontStyle.Bold), brush As New SolidBrush(WizardColor)
                g.DrawString(Title, titleFont, brush, 15, 10)
                g.DrawString(Subtitle, Font, brush, 30, 32)
            End Using
            g.DrawLine(SystemPens.ControlDark, 0, HeaderHeight, Width, HeaderHeight)
        End Sub
    End Class

    ''' <summary>The first page: a picture panel on the left, Title and Subtitle on the right.</summary>
    Public Class WelcomePage
        Inherits WizardPage

        Private Const LeftPanelWidth As Integer = 164
        Private _leftImage As Image

        Public Property LeftPanelBackgroundImage As Image
            Get
                Return _leftImage
            End Get
            Set(ByVal value As Image)
                _leftImage = value
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            DrawImage(g, _leftImage, New Rectangle(0, 0, LeftPanelWidth, Height))
            DrawImage(g, Icon, New Rectangle(16, 16, 48, 48))
            Dim textWidth As Integer = Math.Max(Width - LeftPanelWidth - 30, 10)
            Using titleFont As New Font(Font.FontFamily, 14, FontStyle.Bold), brush As New SolidBrush(WizardColor)
                g.DrawString(Title, titleFont, brush, New RectangleF(LeftPanelWidth + 15, 20, textWidth, 80))
                g.DrawString(Subtitle, Font, brush, New RectangleF(LeftPanelWidth + 15, 110, textWidth, Height - 120))
            End Using
        End Sub
    End Class

    ''' <summary>The last page; it shows what its designer put on it.</summary>
    Public Class CompletionPage
        Inherits WizardPage
    End Class

End Namespace
