' Stand-in for DevExpress.XtraLayout: a LayoutControl that keeps its controls where the designer placed them, draws the items'
' captions and the groups' frames from the items' designer geometry, hides an item's control when the item is hidden
' (closing up rows left empty), gives the items' controls their tab order from the layout (auto tab order), and raises group
' Click / item DoubleClick.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports DevExpress.Utils
Imports DevExpress.XtraLayout.Utils

Namespace DevExpress.XtraLayout.Utils
    ''' <summary>
    ''' Lays out the items from their designer rectangles, stretching them across the control's
    ''' width and giving spare height to grids, then moves each control so it keeps its designed
    ''' offset inside its item and paints captions and group frames itself. LayoutVisibility has
    ''' only Always and Never in this stub, whereas DevExpress also has OnlyInCustomization and
    ''' OnlyInRuntime.
    ''' </summary>
    Public Enum LayoutVisibility
        Always
        Never
    End Enum
End Namespace

Namespace DevExpress.XtraLayout
    Public Enum SizeConstraintsType
        [Default]
        SupportHorzAlignment
        Custom
    End Enum
    Public Enum TextAlignModeItem
        UseParentOptions
        AutoSize
        CustomSize
        AutoSizeInLayoutControl
    End Enum
    Public Enum MoveFocusDirection
        AcrossThenDown
        DownThenAcross
    End Enum

    Partial Public Class OptionsToolTip
        Public Property ToolTip As String = ""
        Public Property ToolTipIconType As ToolTipIconType
    End Class
    Partial Public Class OptionsFocus
        Public Property EnableAutoTabOrder As Boolean = True
        Public Property MoveFocusDirection As MoveFocusDirection
    End Class
    Partial Public Class OptionsCustomizationForm
        Public Property DesignTimeCustomizationFormPositionAndSize As Rectangle?
    End Class
    Partial Public Class ItemImageOptions
        Public Property Image As Image
        Public Property Alignment As ContentAlignment
    End Class

    Partial Public Class BaseLayoutItem
        Inherits Component
        Implements ISupportInitialize
        Public Event Click As EventHandler
        Public Event DoubleClick As EventHandler
        Friend Parent As LayoutControlGroup
        Friend Abs, DesignAbs As Rectangle
        Private _text As String = "", _vis As LayoutVisibility, _enabled As Boolean = True
        Public Property Name As String
        Public Property Tag As Object
        Public Property CustomizationFormText As String
        Public Property Location As Point
        Public Property Size As Size
        Public Property MinSize As Size
        Public Property MaxSize As Size
        Public Property SizeConstraintsType As SizeConstraintsType
        Public Property TextSize As Size
        Public Property TextVisible As Boolean = True
        ''' <summary>
        ''' Stored only: OnPaint always draws an item's caption to the left of its control, whereas
        ''' DevExpress puts the caption at the top, bottom or right when TextLocation asks for it.
        ''' </summary>
        Public Property TextLocation As Locations
        Public Property TextToControlDistance As Integer = 5
        Public Property AllowHotTrack As Boolean = True
        Public Property ShowInCustomizationForm As Boolean = True
        Public ReadOnly Property AppearanceItemCaption As New AppearanceObject
        Public ReadOnly Property OptionsToolTip As New OptionsToolTip
        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = If(value, "")
                Owner?.Invalidate()
            End Set
        End Property
        Public Property Visibility As LayoutVisibility
            Get
                Return _vis
            End Get
            Set(value As LayoutVisibility)
                _vis = value
                PushState(True)
                Owner?.PerformLayout()
                Owner?.Invalidate()
            End Set
        End Property
        Public Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
                PushState(False)
                Owner?.Invalidate()
            End Set
        End Property
        Friend ReadOnly Property Owner As LayoutControl
            Get
                Dim g = If(TypeOf Me Is LayoutControlGroup, CType(Me, LayoutControlGroup), Parent)
                Do While g IsNot Nothing AndAlso g.Parent IsNot Nothing
                    g = g.Parent
                Loop
                Return g?.OwnerControl
            End Get
        End Property
        Friend Function Shown() As Boolean
            Return _vis = LayoutVisibility.Always AndAlso (Parent Is Nothing OrElse Parent.Shown())
        End Function
        Friend Function IsEnabled() As Boolean
            Return _enabled AndAlso (Parent Is Nothing OrElse Parent.IsEnabled())
        End Function
        ' Gives the controls under this item the item's visibility or enabled state.
        Friend Overridable Sub PushState(visibility As Boolean)
        End Sub
        Friend Sub RaiseClick()
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub
        Friend Sub RaiseDoubleClick()
            RaiseEvent DoubleClick(Me, EventArgs.Empty)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Partial Public Class LayoutControlItem
        Inherits BaseLayoutItem
        Private _control As Control
        Friend DesignControl As Rectangle?
        Public Property ControlAlignment As ContentAlignment
        Public Property TextAlignMode As TextAlignModeItem
        Public Property StartNewLine As Boolean
        Public Property TrimClientAreaToControl As Boolean = True
        Public Property BestFitWeight As Integer
        Public Property ImageAlignToText As DevExpress.XtraEditors.ImageAlignToText
        ''' <summary>
        ''' Stored only: an item's image is never drawn in this stub, whereas DevExpress shows
        ''' ImageOptions.Image beside the item's caption. Only a group's CaptionImageOptions image
        ''' is painted here.
        ''' </summary>
        Public ReadOnly Property ImageOptions As New ItemImageOptions
        Public Property Control As Control
            Get
                Return _control
            End Get
            Set(value As Control)
                _control = value
                If value Is Nothing Then Return
                If TypeOf value Is Label Then CType(value, Label).AutoSize = False
                If Not Shown() Then value.Visible = False
                If Not IsEnabled() Then value.Enabled = False
            End Set
        End Property
        Friend Overrides Sub PushState(visibility As Boolean)
            If _control Is Nothing Then Return
            If visibility Then _control.Visible = Shown() Else _control.Enabled = IsEnabled()
        End Sub
    End Class

    Partial Public Class EmptySpaceItem
        Inherits BaseLayoutItem
        Public Sub New()
            TextVisible = False
        End Sub
    End Class

    Partial Public Class SimpleSeparator
        Inherits BaseLayoutItem
        Public Sub New()
            TextVisible = False
        End Sub
    End Class

    Partial Public Class LayoutItemCollection
        Inherits Collection(Of BaseLayoutItem)
        Private ReadOnly _group As LayoutControlGroup
        Public Sub New(group As LayoutControlGroup)
            _group = group
        End Sub
        Public Sub AddRange(items As BaseLayoutItem())
            For Each i In items
                Add(i)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As BaseLayoutItem)
            MyBase.InsertItem(index, item)
            item.Parent = _group
            If Not item.Shown() Then item.PushState(True)
            If Not item.IsEnabled() Then item.PushState(False)
        End Sub
    End Class

    Partial Public Class LayoutControlGroup
        Inherits BaseLayoutItem
        Friend OwnerControl As LayoutControl
        Public ReadOnly Property Items As New LayoutItemCollection(Me)
        Public Property GroupBordersVisible As Boolean = True
        Public Property EnableIndentsWithoutBorders As DefaultBoolean
        Public ReadOnly Property AppearanceGroup As New AppearanceObject
        Public ReadOnly Property CaptionImageOptions As New ItemImageOptions
        Public Property AllowCustomizeChildren As Boolean = True
        Public Property AllowDrawBackground As Boolean = True
        Public Property HeaderButtonsLocation As GroupElementLocation
        Friend Overrides Sub PushState(visibility As Boolean)
            For Each i In Items
                i.PushState(visibility)
            Next
        End Sub
        ' Where the group's items start, relative to the group, in designer units.
        Friend Function ContentOffset() As Point
            If Parent Is Nothing Then Return New Point(10, 10)
            If Not GroupBordersVisible Then Return Point.Empty
            Return New Point(12, If(TextVisible, 31, 12))
        End Function
    End Class

    Partial Public Class TabbedControlGroup
        Inherits BaseLayoutItem
        ''' <summary>
        ''' The pages are only kept in a list in this stub. AllItems and TabOrder recurse into
        ''' LayoutControlGroup alone, so no page's items are placed, painted or given a tab order,
        ''' and no tab strip is drawn, whereas DevExpress shows the tab headers and the selected
        ''' page.
        ''' </summary>
        Public ReadOnly Property TabPages As New List(Of LayoutControlGroup)
    End Class

    Partial Public Class LayoutControl
        Inherits Panel
        Implements ISupportInitialize
        Private _root As LayoutControlGroup
        Private _sx As Single = 1, _sy As Single = 1
        Private ReadOnly _tip As New ToolTip
        Private _tipText As String = ""
        ''' <summary>
        ''' Stored only: this stub offers no runtime customization, whereas DevExpress lets the user
        ''' open layout customization from the control's context menu when AllowCustomization is
        ''' True.
        ''' </summary>
        Public Property AllowCustomization As Boolean = True
        Public ReadOnly Property OptionsCustomizationForm As New OptionsCustomizationForm
        Public ReadOnly Property OptionsFocus As New OptionsFocus
        Public Sub New()
            AutoScroll = True
            DoubleBuffered = True
            ResizeRedraw = True
        End Sub
        Public Property Root As LayoutControlGroup
            Get
                Return _root
            End Get
            Set(value As LayoutControlGroup)
                _root = value
                If value IsNot Nothing Then value.OwnerControl = Me
                PerformLayout()
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If Not OptionsFocus.EnableAutoTabOrder OrElse _root Is Nothing Then Return
            Dim n = 0
            For Each c In TabOrder(_root)
                c.TabIndex = n : n += 1
            Next
        End Sub
        ' The auto tab order of the items' controls: DownThenAcross walks the columns top to bottom, then the next column to the
        ' right; AcrossThenDown walks the rows left to right, then down. A group is walked as one unit at its place.
        Private Iterator Function TabOrder(g As LayoutControlGroup) As IEnumerable(Of Control)
            Dim down = OptionsFocus.MoveFocusDirection = MoveFocusDirection.DownThenAcross
            For Each i In g.Items.OrderBy(Function(x) If(down, x.Location.X, x.Location.Y)).ThenBy(Function(x) If(down, x.Location.Y, x.Location.X))
                If TypeOf i Is LayoutControlGroup Then
                    For Each c In TabOrder(CType(i, LayoutControlGroup))
                        Yield c
                    Next
                ElseIf TypeOf i Is LayoutControlItem AndAlso CType(i, LayoutControlItem).Control IsNot Nothing Then
                    Yield CType(i, LayoutControlItem).Control
                End If
            Next
        End Function
        Protected Overrides Sub ScaleControl(factor As SizeF, specified As BoundsSpecified)
            _sx *= factor.Width : _sy *= factor.Height
            MyBase.ScaleControl(factor, specified)
        End Sub

        ' Computes each item's place in designer units: DesignAbs as designed, Abs stretched across the control's width (by k,
        ' up to the item's MaxSize), grids taking the spare height, and bands of rows holding only hidden items closed up.
        Private Sub Measure(g As LayoutControlGroup, origin As Point, designOrigin As Point, k As Double, extraH As Integer)
            Dim shown = g.Items.Where(Function(i) i.Shown()).ToList()
            ' Spare height goes to the grids, in proportion to their height; what lies below a grid moves down.
            Dim grids = shown.Where(Function(i) i.MaxSize.Height = 0 AndAlso TypeOf i Is LayoutControlItem AndAlso TypeOf CType(i, LayoutControlItem).Control Is DevExpress.XtraGrid.GridControl).ToList()
            Dim total = grids.Sum(Function(i) i.Size.Height)
            Dim grow = grids.ToDictionary(Function(i) i, Function(i) extraH * i.Size.Height \ Math.Max(1, total))
            Dim bands As New List(Of Point)
            For Each h In g.Items.Where(Function(i) Not i.Shown()).OrderBy(Function(i) i.Location.Y)
                Dim b As New Point(h.Location.Y, h.Location.Y + h.Size.Height)
                If bands.Count > 0 AndAlso b.X <= bands(bands.Count - 1).Y Then
                    bands(bands.Count - 1) = New Point(bands(bands.Count - 1).X, Math.Max(b.Y, bands(bands.Count - 1).Y))
                Else
                    bands.Add(b)
                End If
            Next
            bands.RemoveAll(Function(b) shown.Any(Function(i) i.Location.Y < b.Y AndAlso b.X < i.Location.Y + i.Size.Height))
            For Each i In g.Items
                Dim d = bands.Where(Function(b) b.Y <= i.Location.Y).Sum(Function(b) b.Y - b.X)
                Dim it = i
                d -= grids.Where(Function(j) j IsNot it AndAlso j.Location.Y + j.Size.Height <= it.Location.Y AndAlso j.Location.X < it.Location.X + it.Size.Width AndAlso it.Location.X < j.Location.X + j.Size.Width).Sum(Function(j) grow(j))
                Dim w = CInt(i.Size.Width * k)
                If i.MaxSize.Width > 0 Then w = Math.Max(i.Size.Width, Math.Min(w, i.MaxSize.Width))
                i.Abs = New Rectangle(origin.X + CInt(i.Location.X * k), origin.Y + i.Location.Y - d, w, i.Size.Height + If(grow.ContainsKey(i), grow(i), 0))
                i.DesignAbs = New Rectangle(designOrigin.X + i.Location.X, designOrigin.Y + i.Location.Y, i.Size.Width, i.Size.Height)
                If TypeOf i Is LayoutControlGroup Then
                    Dim cg = CType(i, LayoutControlGroup), o = cg.ContentOffset()
                    Measure(cg, New Point(i.Abs.X + o.X, i.Abs.Y + o.Y), New Point(i.DesignAbs.X + o.X, i.DesignAbs.Y + o.Y), k, 0)
                End If
            Next
        End Sub
        Private Iterator Function AllItems(g As LayoutControlGroup) As IEnumerable(Of BaseLayoutItem)
            For Each i In g.Items
                Yield i
                If TypeOf i Is LayoutControlGroup Then
                    For Each c In AllItems(CType(i, LayoutControlGroup))
                        Yield c
                    Next
                End If
            Next
        End Function
        ' Places each item's control where its item now is, keeping the control's designed offset from its item.
        Protected Overrides Sub OnLayout(levent As LayoutEventArgs)
            If _root IsNot Nothing Then
                Dim o = _root.ContentOffset(), contentW = _root.Size.Width - 2 * o.X
                Dim k = If(contentW > 0, Math.Max(1.0, (ClientSize.Width / _sx - 2 * o.X) / contentW), 1.0)
                Dim extraH = Math.Max(0, CInt(ClientSize.Height / _sy) - _root.Size.Height)
                Measure(_root, o, o, k, extraH)
                For Each i In AllItems(_root).OfType(Of LayoutControlItem)()
                    Dim c = i.Control
                    If c Is Nothing Then Continue For
                    If i.DesignControl Is Nothing Then i.DesignControl = New Rectangle(CInt((c.Left - AutoScrollPosition.X) / _sx), CInt((c.Top - AutoScrollPosition.Y) / _sy), CInt(c.Width / _sx), CInt(c.Height / _sy))
                    Dim dc = i.DesignControl.Value
                    Dim r = Scaled(New Rectangle(i.Abs.X + dc.X - i.DesignAbs.X, dc.Y - i.DesignAbs.Y + i.Abs.Y, dc.Width + i.Abs.Width - i.DesignAbs.Width, dc.Height + i.Abs.Height - i.DesignAbs.Height))
                    r.Offset(AutoScrollPosition)
                    If c.Bounds <> r Then c.Bounds = r
                Next
            End If
            MyBase.OnLayout(levent)
        End Sub
        Private Function Scaled(r As Rectangle) As Rectangle
            Return New Rectangle(CInt(r.X * _sx), CInt(r.Y * _sy), CInt(r.Width * _sx), CInt(r.Height * _sy))
        End Function
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If _root Is Nothing Then Return
            Dim g = e.Graphics
            g.TranslateTransform(AutoScrollPosition.X, AutoScrollPosition.Y)
            For Each i In AllItems(_root).Where(Function(x) x.Shown())
                Dim r = Scaled(i.Abs)
                If TypeOf i Is LayoutControlGroup Then
                    Dim cg = CType(i, LayoutControlGroup)
                    If Not cg.GroupBordersVisible Then Continue For
                    Dim capH = CInt(24 * _sy)
                    g.DrawRectangle(SystemPens.ControlDark, r.X, r.Y, r.Width - 1, r.Height - 1)
                    If cg.TextVisible Then
                        g.FillRectangle(SystemBrushes.ControlLight, r.X + 1, r.Y + 1, r.Width - 2, capH)
                        Dim x = r.X + 6
                        If cg.CaptionImageOptions.Image IsNot Nothing Then
                            g.DrawImage(cg.CaptionImageOptions.Image, x, r.Y + 1 + (capH - cg.CaptionImageOptions.Image.Height) \ 2)
                            x += cg.CaptionImageOptions.Image.Width + 4
                        End If
                        TextRenderer.DrawText(g, cg.Text, If(cg.AppearanceGroup.HasFont, cg.AppearanceGroup.Font, Font), New Rectangle(x, r.Y + 1, r.Right - x - 4, capH),
                                              If(cg.IsEnabled(), ForeColor, SystemColors.GrayText), TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
                    End If
                ElseIf TypeOf i Is SimpleSeparator Then
                    g.DrawLine(SystemPens.ControlDark, r.X, r.Y + r.Height \ 2, r.Right, r.Y + r.Height \ 2)
                ElseIf TypeOf i Is LayoutControlItem AndAlso i.TextVisible AndAlso i.Text <> "" Then
                    ' The caption sits left of the control, on the control's rows, using the room up to the control.
                    Dim f = If(i.AppearanceItemCaption.HasFont, i.AppearanceItemCaption.Font, Font)
                    Dim w = If(i.TextSize.Width > 0, CInt(i.TextSize.Width * _sx), TextRenderer.MeasureText(i.Text, f).Width)
                    Dim c = CType(i, LayoutControlItem).Control, tr As New Rectangle(r.X + 2, r.Y + 2, w, r.Height - 4)
                    If c IsNot Nothing Then
                        tr = New Rectangle(tr.X, c.Top - AutoScrollPosition.Y, Math.Max(w, c.Left - AutoScrollPosition.X - tr.X - 2), c.Height)
                    End If
                    Dim flags = TextFormatFlags.EndEllipsis Or TextFormatFlags.NoPrefix Or If(i.AppearanceItemCaption.TextOptions.VAlignment = VertAlignment.Top, TextFormatFlags.Top, TextFormatFlags.VerticalCenter)
                    ' Mono's stand-in for the designers' font is wider: a caption that does not fit is drawn a little smaller.
                    Dim need = TextRenderer.MeasureText(i.Text, f).Width
                    Dim small = If(need > tr.Width AndAlso tr.Width > 0, New Font(f.FontFamily, f.Size * Math.Max(0.75F, CSng(tr.Width / need)), f.Style), Nothing)
                    TextRenderer.DrawText(g, i.Text, If(small, f), tr, If(i.IsEnabled(), ForeColor, SystemColors.GrayText), flags)
                    small?.Dispose()
                End If
            Next
        End Sub
        ' The innermost shown item of the given kind under a point of the control.
        Private Function HitItem(Of T As BaseLayoutItem)(p As Point) As T
            If _root Is Nothing Then Return Nothing
            Dim q As New Point(p.X - AutoScrollPosition.X, p.Y - AutoScrollPosition.Y)
            Return AllItems(_root).OfType(Of T)().Where(Function(i) i.Shown() AndAlso Scaled(i.Abs).Contains(q)).LastOrDefault()
        End Function
        Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If e.Button = MouseButtons.Left Then HitItem(Of LayoutControlGroup)(e.Location)?.RaiseClick()
        End Sub
        Protected Overrides Sub OnMouseDoubleClick(e As MouseEventArgs)
            MyBase.OnMouseDoubleClick(e)
            HitItem(Of LayoutControlItem)(e.Location)?.RaiseDoubleClick()
        End Sub
        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            ' Only a group's tooltip is shown, because the hit test looks for groups alone;
            ' DevExpress also shows a LayoutControlItem's OptionsToolTip text when the pointer is
            ' over that item's caption.
            Dim t = If(HitItem(Of LayoutControlGroup)(e.Location)?.OptionsToolTip.ToolTip, "")
            If t <> _tipText Then
                _tipText = t
                _tip.SetToolTip(Me, t)
            End If
        End Sub
    End Class
End Namespace
