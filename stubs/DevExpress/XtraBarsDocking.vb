' Stand-in for DevExpress.XtraBars.Docking: a dock panel is a captioned panel docked to a side of its form (Visible),
' a strip with its caption that slides the panel out on click (AutoHide), or nothing (Hidden).
Imports System.ComponentModel

Namespace DevExpress.XtraBars.Docking
    Public Enum DockingStyle
        Float
        Top
        Bottom
        Left
        Right
        Fill
    End Enum
    Public Enum DockVisibility
        Visible
        Hidden
        AutoHide
    End Enum

    Partial Public Class DockingOptions
        Public Property CloseActiveTabOnly As Boolean = True
        Public Property FloatOnDblClick As Boolean = True
        Public Property ShowCloseButton As Boolean = True
        Public Property ShowMaximizeButton As Boolean = True
    End Class

    Partial Public Class DockPanelOptions
        Inherits DockingOptions
        Public Property AllowDockAsTabbedDocument As Boolean = True
        Public Property AllowDockBottom As Boolean = True
        Public Property AllowDockFill As Boolean = True
        Public Property AllowDockLeft As Boolean = True
        Public Property AllowDockTop As Boolean = True
        Public Property ResizeDirection As Helpers.ResizeDirection
    End Class

    Partial Public Class DockPanelImageOptions
        Public Property AllowCustomHeaderButtonsGlyphSkinning As DevExpress.Utils.DefaultBoolean
        Public Property AllowGlyphSkinning As DevExpress.Utils.DefaultBoolean
    End Class

    Partial Public Class DockManager
        Inherits Component
        Implements ISupportInitialize
        Public Property Form As ContainerControl
        Public ReadOnly Property AutoHideContainers As New ItemList(Of AutoHideContainer)
        ''' <summary>
        ''' Only stored in this stub; in DevExpress the control type names listed here stay above
        ''' the dock panels in z-order.
        ''' </summary>
        Public ReadOnly Property TopZIndexControls As New List(Of String)
        Public ReadOnly Property DockingOptions As New DockingOptions
        Public Property AllowGlyphSkinning As Boolean
        ''' <summary>
        ''' Stored but never used: an auto-hidden panel appears and hides at once here, while
        ''' DevExpress slides it in and out at this speed.
        ''' </summary>
        Public Property AutoHideSpeed As Integer
        Public Property DockModeVS2005FadeSpeed As Integer
        Public Property ValidateDockPanelOnDeactivate As Boolean
        Public Property ValidateFloatFormChildrenOnDeactivate As Boolean
        Public Property ValidateFormChildrenOnDeactivate As Boolean
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
        Public Sub BeginUpdate()
            Form?.SuspendLayout()
        End Sub
        Public Sub EndUpdate()
            Form?.ResumeLayout(True)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Partial Public Class ControlContainer
        Inherits Panel
        Public Sub New()
            Dock = DockStyle.Fill
        End Sub
    End Class

    ' The strip at the form's edge that holds auto-hidden panels; clicking it slides the panel out or back.
    Partial Public Class AutoHideContainer
        Inherits Panel
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim p = Controls.OfType(Of DockPanel).FirstOrDefault()
            If p Is Nothing Then p = FindForm()?.Controls.OfType(Of DockPanel).FirstOrDefault(Function(x) x.Home Is Me)
            If p Is Nothing Then Return
            e.Graphics.TranslateTransform(Width - 4, 6)
            ' The caption is always drawn turned 90 degrees, even for a strip at the top or
            ' bottom, where DevExpress writes it horizontally.
            e.Graphics.RotateTransform(90)
            e.Graphics.DrawString(p.Text, Font, SystemBrushes.ControlText, 0, 0)
            e.Graphics.ResetTransform()
        End Sub
        Protected Overrides Sub OnParentChanged(e As EventArgs)
            MyBase.OnParentChanged(e)
            For Each p In Controls.OfType(Of DockPanel).ToList()
                p.Apply()
            Next
        End Sub
        Protected Overrides Sub OnClick(e As EventArgs)
            MyBase.OnClick(e)
            Dim p = Controls.OfType(Of DockPanel).FirstOrDefault()
            If p IsNot Nothing Then p.SlideOut() Else FindForm()?.Controls.OfType(Of DockPanel).FirstOrDefault(Function(x) x.Home Is Me)?.SlideIn()
        End Sub
    End Class

    Partial Public Class DockPanel
        Inherits Panel
        Private _vis As DockVisibility = DockVisibility.Visible
        ''' <summary>
        ''' A plain label with no close, pin or maximize button, so ShowCloseButton and
        ''' ShowMaximizeButton change nothing here, unlike DevExpress, whose panel header draws
        ''' those buttons.
        ''' </summary>
        Private ReadOnly caption As New Label With {.Dock = DockStyle.Top, .Height = 22, .TextAlign = ContentAlignment.MiddleLeft, .BackColor = SystemColors.ActiveCaption, .ForeColor = SystemColors.ActiveCaptionText}
        Friend Home As AutoHideContainer
        Public Property ID As Guid
        Public Property OriginalSize As Size
        Public Property SavedDock As DockingStyle
        Public Property SavedIndex As Integer
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property Options As New DockPanelOptions
        Public ReadOnly Property ImageOptions As New DockPanelImageOptions
        Public Shadows Property Dock As DockingStyle = DockingStyle.Right

        Public Sub New()
            Controls.Add(caption)
            AddHandler caption.Click, Sub() If _vis = DockVisibility.AutoHide Then SlideIn()
        End Sub

        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
                caption.Text = value
                Home?.Invalidate()
            End Set
        End Property

        Public Property Visibility As DockVisibility
            Get
                Return _vis
            End Get
            Set(value As DockVisibility)
                _vis = value
                Apply()
            End Set
        End Property

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If e.Control IsNot caption Then e.Control.BringToFront()
        End Sub

        Protected Overrides Sub OnParentChanged(e As EventArgs)
            MyBase.OnParentChanged(e)
            If TypeOf Parent Is AutoHideContainer Then Home = CType(Parent, AutoHideContainer)
            If Not moving Then Apply()
        End Sub

        Private moving As Boolean
        Private Sub MoveTo(p As Control)
            If Parent Is p Then Return
            moving = True
            Parent = p
            moving = False
        End Sub

        Private ReadOnly Property HostForm As Control
            Get
                Return If(Home IsNot Nothing, Home.Parent, If(TypeOf Parent Is AutoHideContainer, Parent.Parent, Parent))
            End Get
        End Property

        Private Function PanelWidth() As Integer
            Return If(OriginalSize.Width > 0, OriginalSize.Width, Math.Max(Width, 200))
        End Function

        Friend Sub Apply()
            Dim f = HostForm
            Select Case _vis
                Case DockVisibility.Visible
                    If f Is Nothing Then Return
                    MoveTo(f)
                    If Home IsNot Nothing Then
                        f.Controls.SetChildIndex(Me, f.Controls.GetChildIndex(Home))
                        Home.Visible = False
                    End If
                    MyBase.Dock = DockStyleOf()
                    If MyBase.Dock = DockStyle.Left OrElse MyBase.Dock = DockStyle.Right Then Width = PanelWidth()
                    Visible = True
                Case DockVisibility.AutoHide
                    If Home Is Nothing Then Return
                    Home.Visible = True
                    MoveTo(Home)
                    MyBase.Dock = DockStyle.None
                    Visible = False
                    Home.Invalidate()
                Case Else
                    Visible = False
                    If Home IsNot Nothing Then Home.Visible = False
            End Select
        End Sub

        Private Function DockStyleOf() As DockStyle
            Select Case Dock
                Case DockingStyle.Left : Return DockStyle.Left
                Case DockingStyle.Top : Return DockStyle.Top
                Case DockingStyle.Bottom : Return DockStyle.Bottom
                Case DockingStyle.Fill : Return DockStyle.Fill
                Case Else : Return DockStyle.Right
            End Select
        End Function

        ' Auto-hide: shows the panel over the form beside its strip until the strip or caption is clicked again.
        Friend Sub SlideOut()
            Dim f = HostForm
            If f Is Nothing OrElse Home Is Nothing Then Return
            MoveTo(f)
            MyBase.Dock = DockStyle.None
            ' The slid-out panel always opens to the left of its strip, whatever side it belongs
            ' to; DevExpress slides it out from the side the panel is docked on.
            Bounds = New Rectangle(Home.Left - PanelWidth(), Home.Top, PanelWidth(), Home.Height)
            Visible = True
            BringToFront()
        End Sub

        Friend Sub SlideIn()
            If Home Is Nothing OrElse _vis <> DockVisibility.AutoHide Then Return
            MoveTo(Home)
            Visible = False
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraBars.Docking.Helpers
    Public Enum ResizeDirection
        [Default]
        Left
        Right
        Top
        Bottom
    End Enum
End Namespace

Namespace DevExpress.XtraBars.Docking2010
    Friend Module NamespaceHolder
    End Module
End Namespace
