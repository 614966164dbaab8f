' Stand-in for DevExpress.XtraEditors: XtraForm, buttons, labels and settings over plain WinForms controls.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.LookAndFeel

Namespace DevExpress.XtraEditors
    Public Enum FormBorderEffect
        [Default]
        None
        Shadow
        Glow
    End Enum
    Public Enum LabelAutoSizeMode
        [Default]
        None
        Horizontal
        Vertical
    End Enum
    Public Enum ImageLocation
        [Default]
        TopCenter
        TopLeft
        TopRight
        MiddleCenter
        MiddleLeft
        MiddleRight
        BottomCenter
        BottomLeft
        BottomRight
    End Enum
    Public Enum ImageAlignToText
        None
        LeftCenter
        RightCenter
        TopCenter
        BottomCenter
    End Enum
    Public Enum PopupFilterMode
        [Default]
        StartsWith
        Contains
    End Enum
    Public Enum FormatCondition
        None
        Equal
        NotEqual
        Between
        Less
        Greater
    End Enum

    ' The base of every window: a plain Form with the look-and-feel members the designers set.
    Partial Public Class XtraForm
        Inherits Form
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property FormBorderEffect As FormBorderEffect
        Public Property AllowFormGlass As DefaultBoolean
        ' The designers' geometry is used as it is: Mono would scale it to its own font (twice on inherited forms).
        Public Shadows Property AutoScaleMode As AutoScaleMode
        Public Sub New()
            AddHandler Appearance.Changed, Sub() Appearance.ApplyTo(Me)
        End Sub
    End Class

    Partial Public Class WindowsFormsSettings
        Public Shared Property AllowAutoFilterConditionChange As DefaultBoolean
    End Class
    Partial Public Class SimpleButtonImageOptions
        Friend Event Changed As EventHandler
        Private _img As Image, _loc As ImageLocation, _align As ImageAlignToText
        Public Property Image As Image
            Get
                Return _img
            End Get
            Set(value As Image)
                _img = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property Location As ImageLocation
            Get
                Return _loc
            End Get
            Set(value As ImageLocation)
                _loc = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property ImageToTextAlignment As ImageAlignToText
            Get
                Return _align
            End Get
            Set(value As ImageAlignToText)
                _align = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
    End Class

    Partial Public Class SimpleButton
        Inherits Button
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property ImageOptions As New SimpleButtonImageOptions
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public Property ShowFocusRectangle As DefaultBoolean
        Public Property ShowToolTips As Boolean = True
        Public Property ButtonStyle As Controls.BorderStyles
        Public Property AutoWidthInLayoutControl As Boolean
        Public Property StyleController As Object
        Public Sub New()
            ' A skinned button keeps its own colours rather than its container's.
            ForeColor = SystemColors.ControlText : BackColor = SystemColors.Control
            AddHandler Appearance.Changed, Sub() Appearance.ApplyTo(Me)
            AddHandler ImageOptions.Changed, Sub() ApplyImage()
        End Sub
        Private Sub ApplyImage()
            Dim o = ImageOptions
            Image = o.Image
            If o.Image Is Nothing Then Return
            ' Only MiddleCenter and TopLeft are told apart; any other location, such as TopCenter,
            ' puts the image at the middle left, while DevExpress places it where the location
            ' names.
            Select Case o.Location
                Case ImageLocation.MiddleCenter
                    ImageAlign = ContentAlignment.MiddleCenter : TextImageRelation = TextImageRelation.Overlay
                Case ImageLocation.TopLeft
                    ImageAlign = ContentAlignment.TopLeft : TextImageRelation = TextImageRelation.ImageBeforeText
                Case Else
                    ImageAlign = ContentAlignment.MiddleLeft
                    TextImageRelation = If(o.ImageToTextAlignment = ImageAlignToText.RightCenter, TextImageRelation.TextBeforeImage, TextImageRelation.ImageBeforeText)
            End Select
        End Sub
    End Class

    Partial Public Class LabelControl
        Inherits Label
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property StyleController As Object
        Private _imgText As ImageAlignToText
        Public Property ImageAlignToText As ImageAlignToText
            Get
                Return _imgText
            End Get
            Set(value As ImageAlignToText)
                _imgText = value : ApplyAppearance()
            End Set
        End Property
        Public Sub New()
            AddHandler Appearance.Changed, Sub() ApplyAppearance()
        End Sub
        ''' <summary>
        ''' Only stored: the label sizes as a plain Label does, whereas DevExpress's LabelControl
        ''' grows horizontally or vertically by this mode.
        ''' </summary>
        Public Shadows Property AutoSizeMode As LabelAutoSizeMode
        Private Sub ApplyAppearance()
            Dim a = Appearance
            a.ApplyTo(Me)
            If a.Options.UseImage OrElse a.Image IsNot Nothing Then Image = a.Image
            If a.Options.UseImageAlign Then ImageAlign = a.ImageAlign
            Dim h = a.TextOptions.HAlignment
            ' Only HAlignment is read and the text is always centred vertically; DevExpress also
            ' honours TextOptions.VAlignment.
            TextAlign = If(h = HorzAlignment.Center, ContentAlignment.MiddleCenter, If(h = HorzAlignment.Far, ContentAlignment.MiddleRight, ContentAlignment.MiddleLeft))
            If _imgText = ImageAlignToText.LeftCenter AndAlso Image IsNot Nothing Then
                ImageAlign = ContentAlignment.MiddleLeft
                Padding = New Padding(Image.Width + 2, 0, 0, 0)
            End If
        End Sub
    End Class

    Partial Public Class SeparatorControl
        Inherits Control
        Implements ISupportInitialize
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            ' Always a horizontal line through the middle; DevExpress's SeparatorControl can also
            ' be drawn vertically.
            e.Graphics.DrawLine(SystemPens.ControlDark, 0, Height \ 2, Width, Height \ 2)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Partial Public Class FormatConditionRuleBase
    End Class
    Partial Public Class FormatConditionRuleValue
        Inherits FormatConditionRuleBase
        Public ReadOnly Property Appearance As New AppearanceObject
        Public Property Condition As FormatCondition
        Public Property Value1 As Object
    End Class
End Namespace
