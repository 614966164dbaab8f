' Stand-in for DevExpress.XtraBars (bar items, popup menu) and .Ribbon: the ribbon is a panel docked on top with a tab per
' visible page, a group box per group and a button per visible item; the status bar is a StatusStrip. Clicks raise ItemClick.
Imports System.ComponentModel
Imports System.Collections.ObjectModel

Namespace DevExpress.XtraBars
    ' A collection with AddRange that tells its owner about each added element.
    Public Class ItemList(Of T)
        Inherits Collection(Of T)
        Friend OnAdd As Action(Of T)
        Public Sub AddRange(items As T())
            For Each i In items
                Add(i)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            OnAdd?.Invoke(item)
        End Sub
    End Class

    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

    Partial Public Class ItemClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property Link As BarItemLink
        Public Sub New(item As BarItem, link As BarItemLink)
            Me.Item = item : Me.Link = link
        End Sub
    End Class

    Public Enum BarItemVisibility
        Always
        Never
        OnlyInCustomizing
        OnlyInRuntime
    End Enum
    Public Enum BarItemLinkAlignment
        [Default]
        Left
        Right
    End Enum
    Public Enum BarButtonStyle
        [Default]
        DropDown
        Check
        CheckDropDown
    End Enum
    Public Enum BarItemPaintStyle
        Standard
        Caption
        CaptionInMenu
        CaptionGlyph
    End Enum

    Partial Public Class BarItemAppearances
        Public ReadOnly Property Normal As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property Hovered As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property Pressed As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property Disabled As New DevExpress.Utils.AppearanceObject
    End Class

    Partial Public Class BarItemImageOptions
        Public Property Image As Image
        Public Property LargeImage As Image
        Public Property AllowGlyphSkinning As DevExpress.Utils.DefaultBoolean
        Public Property AllowStubGlyph As DevExpress.Utils.DefaultBoolean
    End Class

    Partial Public Class BarItem
        Inherits Component
        Private _caption As String = "", _enabled As Boolean = True, _vis As BarItemVisibility
        Friend Ribbon As DevExpress.XtraBars.Ribbon.RibbonControl
        Public Event ItemClick As ItemClickEventHandler
        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property Id As Integer
        Public Property Alignment As BarItemLinkAlignment
        Public Property AllowRightClickInMenu As Boolean = True
        Public Property CloseSubMenuOnClick As Boolean = True
        Public Property ShowItemShortcut As DevExpress.Utils.DefaultBoolean
        ''' <summary>
        ''' PaintStyle is stored but never read in this stub: the ribbon and status bar always show
        ''' the caption. DevExpress uses it to choose between caption, glyph or both.
        ''' </summary>
        Public Property PaintStyle As BarItemPaintStyle
        Public ReadOnly Property ImageOptions As New BarItemImageOptions
        Public ReadOnly Property ItemAppearance As New BarItemAppearances
        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value : Changed()
            End Set
        End Property
        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value : Changed()
            End Set
        End Property
        Public Property Visibility As BarItemVisibility
            Get
                Return _vis
            End Get
            Set(value As BarItemVisibility)
                _vis = value : Changed()
            End Set
        End Property
        Friend ReadOnly Property Shown As Boolean
            Get
                Return _vis <> BarItemVisibility.Never AndAlso _vis <> BarItemVisibility.OnlyInCustomizing
            End Get
        End Property
        Private Sub Changed()
            Ribbon?.Changed()
        End Sub
        Public Sub PerformClick()
            OnClick(Nothing)
        End Sub
        Friend Sub OnClick(link As BarItemLink)
            If Not _enabled Then Return
            Dim e As New ItemClickEventArgs(Me, link)
            RaiseEvent ItemClick(Me, e)
            Ribbon?.OnItemClick(e)
        End Sub
    End Class

    Partial Public Class BarButtonItem
        Inherits BarItem
        Public Property AllowDrawArrow As Boolean = True
        Public Property AllowDrawArrowInMenu As Boolean = True
        Public Property DropDownEnabled As Boolean = True
        Public Property ButtonStyle As BarButtonStyle
        Public Property DropDownControl As PopupMenu
    End Class

    Partial Public Class BarStaticItem
        Inherits BarItem
    End Class

    Partial Public Class BarSubItem
        Inherits BarItem
    End Class

    Partial Public Class BarItemLink
        Public ReadOnly Property Item As BarItem
        Public Property BeginGroup As Boolean
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
    End Class

    Partial Public Class BarItemLinkCollection
        Inherits ItemList(Of BarItemLink)
        Public Overloads Function Add(item As BarItem) As BarItemLink
            Return Add(item, False)
        End Function
        Public Overloads Function Add(item As BarItem, beginGroup As Boolean) As BarItemLink
            Dim l As New BarItemLink(item) With {.BeginGroup = beginGroup}
            MyBase.Add(l)
            Return l
        End Function
    End Class

    Partial Public Class PopupMenu
        Inherits Component
        Implements ISupportInitialize
        Public Property Name As String = ""
        Public Property Ribbon As DevExpress.XtraBars.Ribbon.RibbonControl
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
        ''' <summary>
        ''' In this stub ShowPopup is Friend and takes a control plus a point relative to it.
        ''' DevExpress exposes a public ShowPopup that takes a point in screen coordinates.
        ''' </summary>
        Friend Sub ShowPopup(control As Control, location As Point)
            Dim m As New ContextMenuStrip
            For Each l In ItemLinks
                If Not l.Item.Shown Then Continue For
                If l.BeginGroup AndAlso m.Items.Count > 0 Then m.Items.Add(New ToolStripSeparator)
                Dim lk = l
                Dim mi As New ToolStripMenuItem(l.Item.Caption) With {.Name = l.Item.Name, .Enabled = l.Item.Enabled}
                AddHandler mi.Click, Sub() lk.Item.OnClick(lk)
                m.Items.Add(mi)
            Next
            AddHandler m.Closed, Sub() control.BeginInvoke(New MethodInvoker(AddressOf m.Dispose))
            m.Show(control, location)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Partial Public Class FormAssistant
        Inherits Component
    End Class
End Namespace

Namespace DevExpress.XtraBars.Ribbon
    Public Enum RibbonPageGroupState
        Auto
        Expanded
        Collapsed
    End Enum
    Public Enum RibbonPageGroupItemsLayout
        [Default]
        OneRow
        TwoRows
        ThreeRows
    End Enum
    Public Enum RibbonCaptionAlignment
        [Default]
        Left
        Center
        Right
    End Enum
    Public Enum RibbonQuickAccessToolbarLocation
        [Default]
        Above
        Below
        Hidden
    End Enum

    Partial Public Class RibbonForm
        Inherits DevExpress.XtraEditors.XtraForm
        ''' <summary>
        ''' Setting Ribbon or StatusBar only stores the reference in this stub. The DevExpress
        ''' RibbonForm also merges the ribbon into the form's title bar.
        ''' </summary>
        Public Property Ribbon As RibbonControl
        Public Property StatusBar As RibbonStatusBar
    End Class

    Partial Public Class RibbonPage
        Inherits Component
        Private _text As String = "", _visible As Boolean = True
        Friend Ribbon As RibbonControl
        Public Property Name As String = ""
        Public Property Tag As Object
        Public ReadOnly Property Groups As New ItemList(Of RibbonPageGroup) With {.OnAdd = Sub(g) g.Page = Me}
        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value : Ribbon?.Changed()
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value : Ribbon?.Changed()
            End Set
        End Property
    End Class

    Partial Public Class RibbonPageGroup
        Inherits Component
        Private _text As String = ""
        Friend Page As RibbonPage
        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property AllowTextClipping As Boolean = True
        Public Property ShowCaptionButton As Boolean = True
        Public Property State As RibbonPageGroupState
        Public Property ItemsLayout As RibbonPageGroupItemsLayout
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection With {.OnAdd = Sub(l) Ribbon?.Changed()}
        Public ReadOnly Property Ribbon As RibbonControl
            Get
                Return Page?.Ribbon
            End Get
        End Property
        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = value : Ribbon?.Changed()
            End Set
        End Property
    End Class

    Partial Public Class RibbonToolbar
        Public Property ShowCustomizeItem As Boolean = True
    End Class

    Partial Public Class RibbonControl
        Inherits Panel
        Implements ISupportInitialize
        Private ReadOnly tabs As New TabControl With {.Dock = DockStyle.Fill}
        Private ReadOnly header As New FlowLayoutPanel With {.AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, .WrapContents = False, .Anchor = AnchorStyles.Top Or AnchorStyles.Right}
        Private pending As Boolean
        Private _statusBar As RibbonStatusBar
        Public Event ItemClick As ItemClickEventHandler
        Public ReadOnly Property Items As New ItemList(Of BarItem) With {.OnAdd = Sub(i) i.Ribbon = Me}
        Public ReadOnly Property Pages As New ItemList(Of RibbonPage) With {.OnAdd = AddressOf PageAdded}
        Public ReadOnly Property PageHeaderItemLinks As New BarItemLinkCollection With {.OnAdd = Sub(l) Changed()}
        Public ReadOnly Property ExpandCollapseItem As New BarButtonItem
        Public ReadOnly Property Toolbar As New RibbonToolbar
        ''' <summary>
        ''' ToolbarLocation is stored only, and this stub draws no Quick Access Toolbar, unlike the
        ''' DevExpress ribbon.
        ''' </summary>
        Public Property ToolbarLocation As RibbonQuickAccessToolbarLocation
        Public Property MaxItemId As Integer
        Public Property AllowMdiChildButtons As Boolean = True
        Public Property AllowMinimizeRibbon As Boolean = True
        Public Property AllowTrimPageText As Boolean = True
        Public Property ShowApplicationButton As DevExpress.Utils.DefaultBoolean
        Public Property ShowDisplayOptionsMenuButton As DevExpress.Utils.DefaultBoolean
        Public Property ShowQatLocationSelector As Boolean = True
        Public Property ShowToolbarCustomizeItem As Boolean = True
        Public Property RibbonCaptionAlignment As RibbonCaptionAlignment

        Public Sub New()
            Dock = DockStyle.Top
            Height = 146
            Controls.Add(tabs)
            Controls.Add(header)
            header.BringToFront()
        End Sub

        Public Property StatusBar As RibbonStatusBar
            Get
                Return _statusBar
            End Get
            Set(value As RibbonStatusBar)
                _statusBar = value
                If value IsNot Nothing Then value.Ribbon = Me
            End Set
        End Property

        Private Sub PageAdded(p As RibbonPage)
            p.Ribbon = Me
            Changed()
        End Sub

        Friend Sub OnItemClick(e As ItemClickEventArgs)
            RaiseEvent ItemClick(Me, e)
        End Sub

        ' Rebuilds the visible tabs, groups and buttons once the current message is handled.
        Friend Sub Changed()
            If pending OrElse Not IsHandleCreated Then Return
            pending = True
            BeginInvoke(New MethodInvoker(AddressOf Rebuild))
        End Sub

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            Rebuild()
        End Sub

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            header.Location = New Point(Math.Max(0, ClientSize.Width - header.Width - 2), 0)
        End Sub

        Private Sub Rebuild()
            pending = False
            Dim sel = tabs.SelectedTab?.Tag
            Dim old = tabs.TabPages.Cast(Of TabPage).ToList()
            tabs.TabPages.Clear()
            For Each tp In old
                tp.Dispose()
            Next
            For Each p In Pages
                If Not p.Visible Then Continue For
                Dim tp As New TabPage(p.Text) With {.Tag = p, .Name = p.Name}
                Dim flow As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .WrapContents = False, .AutoScroll = True}
                ' Group State and ItemsLayout are ignored here, so each group is a fixed group box
                ' with its items in one row. DevExpress can collapse groups and lay items out in
                ' two or three rows.
                For Each g In p.Groups
                    Dim gb As New GroupBox With {.Text = g.Text, .Name = g.Name}
                    Dim gf As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .WrapContents = False}
                    For Each l In g.ItemLinks
                        If l.Item.Shown Then AddItem(gf.Controls, l, True)
                    Next
                    Dim pref = gf.GetPreferredSize(Size.Empty)
                    gb.Size = New Size(Math.Max(pref.Width, TextRenderer.MeasureText(g.Text, gb.Font).Width + 10) + 8, pref.Height + 22)
                    gb.Controls.Add(gf)
                    flow.Controls.Add(gb)
                Next
                tp.Controls.Add(flow)
                tabs.TabPages.Add(tp)
                If p Is sel Then tabs.SelectedTab = tp
            Next
            For Each c In header.Controls.Cast(Of Control).ToList()
                c.Dispose()
            Next
            For Each l In PageHeaderItemLinks
                If l.Item.Shown Then AddItem(header.Controls, l, False)
            Next
            PerformLayout()
            _statusBar?.Rebuild()
        End Sub

        Private Sub AddItem(target As Control.ControlCollection, l As BarItemLink, large As Boolean)
            Dim it = l.Item
            Dim c As Control
            If TypeOf it Is BarStaticItem Then
                c = New Label With {.Text = it.Caption, .AutoSize = True, .Padding = New Padding(0, 5, 0, 0)}
            Else
                Dim b As New Button With {.Text = it.Caption, .AutoSize = True, .AutoSizeMode = AutoSizeMode.GrowAndShrink, .UseVisualStyleBackColor = True}
                ' Only buttons inside page groups get an image in this stub. Page header items and
                ' status bar items show text only, while DevExpress also draws their glyphs.
                If large Then
                    b.Image = If(it.ImageOptions.LargeImage, it.ImageOptions.Image)
                    b.TextImageRelation = TextImageRelation.ImageAboveText
                    b.MinimumSize = New Size(70, 66)
                    b.MaximumSize = New Size(110, 0)
                End If
                AddHandler b.Click, Sub() it.OnClick(l)
                c = b
            End If
            c.Name = it.Name
            c.Enabled = it.Enabled
            If it.ItemAppearance.Normal.HasFont Then c.Font = it.ItemAppearance.Normal.Font
            target.Add(c)
            Dim bb = TryCast(it, BarButtonItem)
            If bb IsNot Nothing AndAlso bb.ButtonStyle = BarButtonStyle.DropDown AndAlso bb.DropDownControl IsNot Nothing Then
                Dim arrow As New Button With {.Text = "▼", .Width = 22, .Height = c.Height, .Name = it.Name & "_DropDown", .Enabled = it.Enabled, .Margin = New Padding(0, 3, 3, 3)}
                AddHandler arrow.Click, Sub() bb.DropDownControl.ShowPopup(arrow, New Point(0, arrow.Height))
                AddHandler c.SizeChanged, Sub() arrow.Height = c.Height
                target.Add(arrow)
            End If
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Partial Public Class RibbonStatusBar
        Inherits StatusStrip
        Public Property Ribbon As RibbonControl
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection With {.OnAdd = Sub(l) Ribbon?.Changed()}

        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            Rebuild()
        End Sub

        Friend Sub Rebuild()
            Items.Clear()
            Dim right As New List(Of ToolStripItem)
            For Each l In ItemLinks
                If Not l.Item.Shown Then Continue For
                Dim lk = l
                Dim t As ToolStripItem
                If TypeOf l.Item Is BarStaticItem Then
                    t = New ToolStripStatusLabel(l.Item.Caption)
                Else
                    t = New ToolStripButton(l.Item.Caption)
                    AddHandler t.Click, Sub() lk.Item.OnClick(lk)
                End If
                t.Name = l.Item.Name
                t.Enabled = l.Item.Enabled
                If l.Item.Alignment = BarItemLinkAlignment.Right Then right.Add(t) Else Items.Add(t)
            Next
            Items.Add(New ToolStripStatusLabel With {.Spring = True})
            Items.AddRange(right.ToArray())
        End Sub
    End Class
End Namespace
