' Stands in for DevExpress: DevExpress.XtraBars and DevExpress.XtraBars.Ribbon. Bars, ribbon pages and
' sub-menus show their linked items as ToolStrip buttons; a click or the item's shortcut raises ItemClick.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors

Namespace DevExpress.XtraBars
    Public Enum BarDockStyle : None : Left : Top : Right : Bottom : Standalone : End Enum
    Public Enum BarLinkUserDefines : None : PaintStyle : End Enum
    Public Enum BarItemPaintStyle : Standard : Caption : CaptionInMenu : CaptionGlyph : End Enum
    Public Enum BarItemLinkAlignment : [Default] : Left : Right : End Enum
    Public Enum BarItemCaptionAlignment : [Default] : Left : Right : Top : Bottom : End Enum

    Public Class BarShortcut
        Public ReadOnly Property Key As Keys
        Public Sub New(key As Keys)
            Me.Key = key
        End Sub
    End Class

    ''' <summary>
    ''' ItemClickEventArgs carries only the Item here. DevExpress's ItemClickEventArgs also gives
    ''' the clicked Link, which this stub lacks.
    ''' </summary>
    Public Class ItemClickEventArgs : Inherits EventArgs
        Public ReadOnly Property Item As BarItem
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
    End Class

    ''' <summary>A link of an item in a bar or sub-menu (BeginGroup puts a separator before it).</summary>
    Public Class LinkPersistInfo
        Public Property Item As BarItem
        Public Property BeginGroup As Boolean
        Public Property PaintStyle As BarItemPaintStyle
        Public Sub New()
        End Sub
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
        Public Sub New(item As BarItem, beginGroup As Boolean)
            Me.Item = item : Me.BeginGroup = beginGroup
        End Sub
        Public Sub New(userDefine As BarLinkUserDefines, item As BarItem, paintStyle As BarItemPaintStyle)
            Me.Item = item : Me.PaintStyle = paintStyle
        End Sub
        ''' <summary>
        ''' Only Item, BeginGroup and PaintStyle are kept here. userDefine, keyTip,
        ''' mostRecentlyUsed, visible, width and glyph are ignored, while DevExpress's
        ''' LinkPersistInfo stores them.
        ''' </summary>
        Public Sub New(userDefine As BarLinkUserDefines, item As BarItem, keyTip As String, beginGroup As Boolean, mostRecentlyUsed As Boolean,
                       visible As Boolean, width As Integer, glyph As Image, paintStyle As BarItemPaintStyle)
            Me.Item = item : Me.BeginGroup = beginGroup : Me.PaintStyle = paintStyle
        End Sub
    End Class

    ''' <summary>A command; every button made for it follows its Caption, Enabled and Visible.</summary>
    Public Class BarItem
        Inherits Component
        Private ReadOnly _shown As New List(Of ToolStripItem)
        Private _caption As String = ""
        Private _enabled As Boolean = True
        Private _visible As Boolean = True
        Public Event ItemClick(sender As Object, e As ItemClickEventArgs)
        Public Property Name As String = ""
        Public Property Id As Integer
        Public Property ItemShortcut As BarShortcut
        Public Property Alignment As BarItemLinkAlignment
        Public ReadOnly Property ImageOptions As New ImageOptions

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value : Update()
            End Set
        End Property
        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value : Update()
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value : Update()
            End Set
        End Property

        ''' <summary>Raises ItemClick (e.Item = this item) as a click on an enabled item would.</summary>
        Public Sub PerformClick()
            If _enabled AndAlso _visible Then RaiseEvent ItemClick(Me, New ItemClickEventArgs(Me))
        End Sub

        Private Sub Update()
            For Each t In _shown
                t.Text = ShownText() : t.Enabled = _enabled : t.Visible = _visible
            Next
        End Sub

        ''' <summary>The caption; an item without one (an icon-only item, images being placeholders) shows its shortcut.</summary>
        Private Function ShownText() As String
            If _caption <> "" OrElse ItemShortcut Is Nothing Then Return _caption
            Return ItemShortcut.Key.ToString().Replace(", ", "+")
        End Function

        ''' <summary>Makes a button (or menu entry) for this item.</summary>
        Friend Overridable Function CreateToolItem(inMenu As Boolean, large As Boolean) As ToolStripItem
            Dim t As ToolStripItem = If(inMenu, CType(New ToolStripMenuItem(), ToolStripItem), New ToolStripButton())
            AddHandler t.Click, Sub() PerformClick()
            Return Track(t, large)
        End Function

        Protected Function Track(t As ToolStripItem, large As Boolean) As ToolStripItem
            t.Name = Name : t.Tag = Me
            t.Image = If(large AndAlso ImageOptions.LargeImage IsNot Nothing, ImageOptions.LargeImage, ImageOptions.Image)
            If large Then t.TextImageRelation = TextImageRelation.ImageAboveText
            _shown.Add(t)
            t.Text = ShownText() : t.Enabled = _enabled : t.Visible = _visible
            Return t
        End Function

        ''' <summary>Clicks the first enabled, visible item whose ItemShortcut is keyData.</summary>
        Friend Shared Function FireShortcut(items As IEnumerable(Of BarItem), keyData As Keys) As Boolean
            If keyData = Keys.None Then Return False
            For Each it In items.Distinct().ToList()
                If it.ItemShortcut IsNot Nothing AndAlso it.ItemShortcut.Key = keyData AndAlso it.Enabled AndAlso it.Visible Then
                    it.PerformClick()
                    Return True
                End If
            Next
            Return False
        End Function
    End Class

    Public Class BarButtonItem : Inherits BarItem : End Class

    Public Class BarLargeButtonItem : Inherits BarButtonItem
        Public Property CaptionAlignment As BarItemCaptionAlignment
    End Class

    ''' <summary>Shows its links as a drop-down.</summary>
    Public Class BarSubItem
        Inherits BarItem
        Public Property AllowDrawArrow As DefaultBoolean
        Public ReadOnly Property LinksPersistInfo As New List(Of LinkPersistInfo)

        Friend Overrides Function CreateToolItem(inMenu As Boolean, large As Boolean) As ToolStripItem
            Dim t As ToolStripDropDownItem = If(inMenu, CType(New ToolStripMenuItem(), ToolStripDropDownItem), New ToolStripDropDownButton())
            ' The drop-down is filled once, from the links present when the tool item is made.
            ' Links added to LinksPersistInfo afterwards never appear here, unlike DevExpress,
            ' which shows a sub-menu's current links.
            For Each l In LinksPersistInfo
                If l.BeginGroup AndAlso t.DropDownItems.Count > 0 Then t.DropDownItems.Add(New ToolStripSeparator())
                t.DropDownItems.Add(l.Item.CreateToolItem(True, False))
            Next
            Return Track(t, large)
        End Function
    End Class

    Public Class BarOptions
        Public Property AllowQuickCustomization As Boolean = True
        Public Property DrawBorder As Boolean = True
        Public Property DrawDragBorder As Boolean = True
        Public Property MultiLine As Boolean
        Public Property RotateWhenVertical As Boolean = True
        Public Property UseWholeRow As Boolean
    End Class

    Public Class Bar
        Public Property BarName As String = ""
        Public Property Text As String = ""
        ''' <summary>
        ''' DockCol, DockRow and FloatLocation are never read in this stub. Bars are simply stacked
        ''' in their dock control in list order, whereas DevExpress places them by row, column and
        ''' float position.
        ''' </summary>
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public Property DockStyle As BarDockStyle = BarDockStyle.Top
        Public Property FloatLocation As Point
        Public Property Visible As Boolean = True
        Public Property StandaloneBarDockControl As StandaloneBarDockControl
        Public ReadOnly Property OptionsBar As New BarOptions
        Public ReadOnly Property LinksPersistInfo As New List(Of LinkPersistInfo)

        Friend Function CreateToolStrip() As ToolStrip
            Dim ts As New ToolStrip With {.Dock = System.Windows.Forms.DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden, .Name = BarName, .Text = Text}
            For Each l In LinksPersistInfo
                If l.BeginGroup AndAlso ts.Items.Count > 0 Then ts.Items.Add(New ToolStripSeparator())
                Dim t = l.Item.CreateToolItem(False, False)
                If l.Item.Alignment = BarItemLinkAlignment.Right Then t.Alignment = ToolStripItemAlignment.Right
                ts.Items.Add(t)
            Next
            Return ts
        End Function
    End Class

    ''' <summary>The strip of a form's edge (Dock) where the manager puts its bars of that side.</summary>
    Public Class BarDockControl
        Inherits Panel
        Public Property Manager As BarManager
    End Class

    Public Class StandaloneBarDockControl : Inherits BarDockControl : End Class

    ''' <summary>Holds a form's bars and items; EndInit builds the bars into their dock controls.</summary>
    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize
        Private _form As Control
        Public ReadOnly Property Bars As New List(Of Bar)
        Public ReadOnly Property Items As New List(Of BarItem)
        Public ReadOnly Property DockControls As New List(Of BarDockControl)
        Public Property MainMenu As Bar
        Public Property MaxItemId As Integer

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>Every item of the manager and of its bars and sub-menus.</summary>
        Friend Function AllItems() As IEnumerable(Of BarItem)
            Dim all As New List(Of BarItem)(Items)
            For Each b In Bars : all.AddRange(b.LinksPersistInfo.Select(Function(l) l.Item)) : Next
            For Each s In all.OfType(Of BarSubItem)().ToList() : all.AddRange(s.LinksPersistInfo.Select(Function(l) l.Item)) : Next
            Return all.Where(Function(i) i IsNot Nothing)
        End Function

        Public Property Form As Control
            Get
                Return _form
            End Get
            Set(value As Control)
                _form = value
                If TypeOf value Is XtraForm Then
                    DirectCast(value, XtraForm).ShortcutSources.Add(AddressOf AllItems)
                ElseIf TypeOf value Is Form Then
                    Dim f = DirectCast(value, Form)
                    f.KeyPreview = True
                    AddHandler f.KeyDown, Sub(s, e) e.Handled = e.Handled OrElse BarItem.FireShortcut(AllItems(), e.KeyData)
                End If
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            For Each b In Bars
                ' Visible is read only here, at EndInit. Setting Bar.Visible later neither shows
                ' nor hides the strip in this stub, whereas DevExpress updates the bar when the
                ' property changes.
                If Not b.Visible Then Continue For
                Dim host As Control = b.StandaloneBarDockControl
                If b.DockStyle <> BarDockStyle.Standalone Then
                    Dim side = CType([Enum].Parse(GetType(DockStyle), b.DockStyle.ToString()), DockStyle)
                    host = DockControls.FirstOrDefault(Function(d) d.Dock = side AndAlso TypeOf d IsNot StandaloneBarDockControl)
                End If
                If host Is Nothing Then Continue For
                host.Controls.Add(b.CreateToolStrip())
                host.Height = host.Controls.Cast(Of Control)().Sum(Function(c) c.Height)
            Next
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraBars.Ribbon
    Public Enum RibbonControlStyle : [Default] : Office2019 : End Enum
    Public Enum ShowPageHeadersMode : [Default] : Show : Hide : ShowOnMultiplePages : End Enum

    Public Class RibbonForm
        Inherits XtraForm
        Private _ribbon As RibbonControl
        Public Property StatusBar As RibbonStatusBar
        Public Property Ribbon As RibbonControl
            Get
                Return _ribbon
            End Get
            Set(value As RibbonControl)
                _ribbon = value
                If value IsNot Nothing Then ShortcutSources.Add(AddressOf value.AllItems)
            End Set
        End Property
    End Class

    Public Class RibbonItemLinkCollection : Inherits List(Of LinkPersistInfo)
        Public Overloads Sub Add(item As BarItem)
            Add(New LinkPersistInfo(item))
        End Sub
        Public Overloads Sub Add(item As BarItem, beginGroup As Boolean)
            Add(New LinkPersistInfo(item, beginGroup))
        End Sub
    End Class

    Public Class RibbonPageGroup
        Inherits Component
        Public Property Name As String = ""
        Public Property Text As String = ""
        Public ReadOnly Property ItemLinks As New RibbonItemLinkCollection
    End Class

    Public Class RibbonPage
        Inherits Component
        Public Property Name As String = ""
        Public Property Text As String = ""
        Public ReadOnly Property Groups As New List(Of RibbonPageGroup)
    End Class

    Public Class RibbonPageCategoriesOptions : Public Property ShowCaptions As Boolean = True : End Class
    Public Class RibbonQuickToolbar : Public Property ShowCustomizeItem As Boolean = True : End Class

    ''' <summary>Docked at the top; shows its pages' groups as a strip of large buttons (a tab per page when there are several).</summary>
    Public Class RibbonControl
        Inherits Control
        Implements ISupportInitialize
        Public ReadOnly Property Items As New List(Of BarItem)
        Public ReadOnly Property Pages As New List(Of RibbonPage)
        Public ReadOnly Property ExpandCollapseItem As New BarButtonItem
        Public ReadOnly Property OptionsPageCategories As New RibbonPageCategoriesOptions
        Public ReadOnly Property Toolbar As New RibbonQuickToolbar
        Public Property MaxItemId As Integer
        Public Property AllowMinimizeRibbon As Boolean = True
        Public Property ApplicationButtonText As String = ""
        Public Property RibbonStyle As RibbonControlStyle
        Public Property ShowDisplayOptionsMenuButton As DefaultBoolean
        Public Property ShowExpandCollapseButton As DefaultBoolean
        Public Property ShowPageHeadersInFormCaption As DefaultBoolean
        Public Property ShowPageHeadersMode As ShowPageHeadersMode
        Public Property ShowQatLocationSelector As Boolean = True
        Public Property ShowToolbarCustomizeItem As Boolean = True
        Public Property StatusBar As RibbonStatusBar

        Public Sub New()
            Dock = DockStyle.Top
            Height = 89
        End Sub

        Friend Function AllItems() As IEnumerable(Of BarItem)
            Dim all As New List(Of BarItem)(Items)
            For Each p In Pages
                For Each g In p.Groups : all.AddRange(g.ItemLinks.Select(Function(l) l.Item)) : Next
            Next
            For Each s In all.OfType(Of BarSubItem)().ToList() : all.AddRange(s.LinksPersistInfo.Select(Function(l) l.Item)) : Next
            Return all.Where(Function(i) i IsNot Nothing)
        End Function

        Private Function PageStrip(p As RibbonPage) As ToolStrip
            Dim ts As New ToolStrip With {.Dock = DockStyle.Fill, .GripStyle = ToolStripGripStyle.Hidden, .Name = p.Name, .ImageScalingSize = New Size(32, 32)}
            For Each g In p.Groups
                If ts.Items.Count > 0 Then ts.Items.Add(New ToolStripSeparator())
                For Each l In g.ItemLinks
                    If l.BeginGroup AndAlso ts.Items.Count > 0 AndAlso TypeOf ts.Items(ts.Items.Count - 1) IsNot ToolStripSeparator Then ts.Items.Add(New ToolStripSeparator())
                    ts.Items.Add(l.Item.CreateToolItem(False, True))
                Next
            Next
            Return ts
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            ' Pages become a plain ToolStrip, or a TabControl with one tab per page, and are
            ' rebuilt only in EndInit. Group captions (RibbonPageGroup.Text) are not shown here.
            ' DevExpress's ribbon draws its own page headers and captioned groups.
            Controls.Clear()
            If Pages.Count = 1 Then
                Controls.Add(PageStrip(Pages(0)))
            ElseIf Pages.Count > 1 Then
                Dim tabs As New TabControl With {.Dock = DockStyle.Fill}
                For Each p In Pages
                    Dim tp As New TabPage(p.Text)
                    tp.Controls.Add(PageStrip(p))
                    tabs.TabPages.Add(tp)
                Next
                Controls.Add(tabs)
            End If
        End Sub
    End Class

    ''' <summary>
    ''' The status bar here is only an empty bottom-docked panel. DevExpress's RibbonStatusBar has
    ''' ItemLinks for showing items, which this stub lacks.
    ''' </summary>
    Public Class RibbonStatusBar
        Inherits Panel
        Public Property Ribbon As RibbonControl
        Public Sub New()
            Dock = DockStyle.Bottom
            Height = 24
        End Sub
    End Class
End Namespace
