' Stand-in for DevExpress.Utils, .LookAndFeel, .Skins, .Data: appearance objects, enums and helpers the program uses (plain WinForms underneath).
Imports System.ComponentModel

Namespace DevExpress.Utils
    Public Enum DefaultBoolean
        [True] = 0
        [False] = 1
        [Default] = 2
    End Enum
    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum
    Public Enum VertAlignment
        [Default]
        Top
        Center
        Bottom
    End Enum
    Public Enum WordWrap
        [Default]
        Wrap
        NoWrap
    End Enum
    Public Enum FormatType
        None
        Numeric
        DateTime
        Custom
    End Enum
    Public Enum Locations
        [Default]
        Top
        Bottom
        Left
        Right
    End Enum
    Public Enum GroupElementLocation
        [Default]
        BeforeText
        AfterText
    End Enum
    Public Enum ToolTipIconType
        None
        Application
        Asterisk
        [Error]
        Exclamation
        Hand
        Information
        Question
        Warning
    End Enum

    Partial Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseBackColor As Boolean
        Public Property UseTextOptions As Boolean
        Public Property UseImage As Boolean
        Public Property UseImageAlign As Boolean
    End Class

    Partial Public Class TextOptions
        Friend Event Changed As EventHandler
        Private _h As HorzAlignment
        Public Property VAlignment As VertAlignment
        Public Property WordWrap As WordWrap
        Public Property HAlignment As HorzAlignment
            Get
                Return _h
            End Get
            Set(value As HorzAlignment)
                _h = value : RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
    End Class

    ' Changed is raised when Font, ForeColor, BackColor or the horizontal alignment is set, so the owning control can apply it.
    Partial Public Class AppearanceObject
        Public Event Changed As EventHandler
        Private _font As Font, _fore As Color = Color.Empty, _back As Color = Color.Empty
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions
        Public Property GradientMode As Drawing2D.LinearGradientMode
        Private _image As Image, _imageAlign As ContentAlignment
        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value : OnChanged()
            End Set
        End Property
        Public Property ImageAlign As ContentAlignment
            Get
                Return _imageAlign
            End Get
            Set(value As ContentAlignment)
                _imageAlign = value : OnChanged()
            End Set
        End Property
        Public Property FontStyleDelta As FontStyle
        Public Property Font As Font
            Get
                Return If(_font, Control.DefaultFont)
            End Get
            Set(value As Font)
                _font = value : Options.UseFont = value IsNot Nothing : OnChanged()
            End Set
        End Property
        Public Property ForeColor As Color
            Get
                Return _fore
            End Get
            Set(value As Color)
                _fore = value : Options.UseForeColor = True : OnChanged()
            End Set
        End Property
        Public Property BackColor As Color
            Get
                Return _back
            End Get
            Set(value As Color)
                _back = value : Options.UseBackColor = True : OnChanged()
            End Set
        End Property
        Public Sub New()
            AddHandler TextOptions.Changed, Sub() OnChanged()
        End Sub
        Public ReadOnly Property HasFont As Boolean
            Get
                Return _font IsNot Nothing
            End Get
        End Property
        Public Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        ' Applies the set font and colours to a WinForms control.
        Public Sub ApplyTo(c As Control)
            If _font IsNot Nothing Then c.Font = _font
            If Not _fore.IsEmpty Then c.ForeColor = _fore
            If Not _back.IsEmpty AndAlso _back <> Color.Transparent Then c.BackColor = _back
        End Sub
        Private Function GetStringFormat() As StringFormat
            Dim sf As New StringFormat
            sf.Alignment = If(TextOptions.HAlignment = HorzAlignment.Far, StringAlignment.Far, If(TextOptions.HAlignment = HorzAlignment.Center, StringAlignment.Center, StringAlignment.Near))
            sf.LineAlignment = StringAlignment.Center
            Return sf
        End Function
        Public Sub DrawBackground(cache As Drawing.GraphicsCache, bounds As Rectangle)
            If Not _back.IsEmpty AndAlso _back <> Color.Transparent Then
                Using b As New SolidBrush(_back)
                    cache.Graphics.FillRectangle(b, bounds)
                End Using
            End If
        End Sub
        Public Sub DrawString(cache As Drawing.GraphicsCache, text As String, bounds As Rectangle)
            Using b As New SolidBrush(If(_fore.IsEmpty, Color.Black, _fore)), sf = GetStringFormat()
                cache.Graphics.DrawString(text, Font, b, bounds, sf)
            End Using
        End Sub
    End Class

    Partial Public Class FormatInfo
        Public Property FormatType As FormatType
        Public Property FormatString As String = ""
        Public Function GetDisplayText(value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return ""
            If FormatString <> "" AndAlso TypeOf value Is IFormattable Then
                Return If(FormatString.Contains("{"), String.Format(FormatString, value), CType(value, IFormattable).ToString(FormatString, Nothing))
            End If
            Return value.ToString()
        End Function
    End Class
End Namespace

Namespace DevExpress.Utils.Drawing
    Partial Public Class GraphicsCache
        Public ReadOnly Property Graphics As Graphics
        Public Sub New(g As Graphics)
            Graphics = g
        End Sub
    End Class
End Namespace

Namespace DevExpress.Utils.Drawing.Helpers
    Friend Module NamespaceHolder
    End Module
End Namespace

Namespace DevExpress.Utils.Svg
    Friend Module NamespaceHolder
    End Module
End Namespace

Namespace DevExpress.Utils.MVVM
    Friend Module NamespaceHolder
    End Module
End Namespace

Namespace DevExpress.Utils.CommonDialogs
    Public Enum FileBrowserStyle
        Normal
        Explorer
    End Enum
    Public Enum FolderBrowserStyle
        [Default]
        Normal
        Explorer
    End Enum
End Namespace

Namespace DevExpress.Utils.Behaviors
    Partial Public Class Behavior
        Friend Folder As Boolean
        Friend Filter As String
    End Class
    ' Attaches a file or folder dialog to a ButtonEdit's button, as the designer's open-file/open-folder behaviours do.
    Partial Public Class BehaviorManager
        Inherits Component
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
        ''' <summary>
        ''' Only a ButtonEdit target gets a handler in this stub, and any other target is ignored.
        ''' DevExpress attaches behaviors to other controls too.
        ''' </summary>
        Public Sub SetBehaviors(target As Object, behaviors As Behavior())
            Dim be = TryCast(target, DevExpress.XtraEditors.ButtonEdit)
            If be Is Nothing Then Return
            For Each b In behaviors
                Dim bb = b
                AddHandler be.ButtonClick, Sub(s, e)
                                               If bb.Folder Then
                                                   Using d As New FolderBrowserDialog With {.SelectedPath = be.Text}
                                                       If d.ShowDialog() = DialogResult.OK Then be.EditValue = d.SelectedPath
                                                   End Using
                                               Else
                                                   Using d As New OpenFileDialog With {.Filter = If(bb.Filter, "")}
                                                       If d.ShowDialog() = DialogResult.OK Then be.EditValue = d.FileName
                                                   End Using
                                               End If
                                           End Sub
            Next
        End Sub
    End Class
End Namespace

Namespace DevExpress.Utils.Behaviors.Common
    Public Enum FileIconSize
        Small
        Large
        ExtraLarge
    End Enum
    Public Enum CompletionMode
        None
        FileSystem
        Directory
    End Enum
    Partial Public NotInheritable Class OpenFileBehavior
        ''' <summary>
        ''' Only the filter is kept in this stub. The icon, completion mode and browser style
        ''' arguments are ignored, while DevExpress applies them to the editor it is attached to.
        ''' </summary>
        Public Shared Function Create(sourceType As Type, showIcon As Boolean, iconSize As FileIconSize, a As Object, b As Object, mode As CompletionMode, filter As String, c As Object, style As DevExpress.Utils.CommonDialogs.FileBrowserStyle) As Behavior
            Return New Behavior With {.Filter = filter}
        End Function
    End Class
    Partial Public NotInheritable Class OpenFolderBehavior
        ''' <summary>
        ''' Only the folder flag is kept in this stub. The icon, completion mode and browser style
        ''' arguments are ignored, unlike the DevExpress behavior.
        ''' </summary>
        Public Shared Function Create(sourceType As Type, showIcon As Boolean, iconSize As FileIconSize, a As Object, b As Object, mode As CompletionMode, c As Object, style As DevExpress.Utils.CommonDialogs.FolderBrowserStyle) As Behavior
            Return New Behavior With {.Folder = True}
        End Function
    End Class
End Namespace

Namespace DevExpress.LookAndFeel
    Partial Public Class UserLookAndFeel
        ''' <summary>
        ''' SkinName and the other settings are only stored in this stub. The DevExpress
        ''' look-and-feel component applies the chosen skin to the application's controls.
        ''' </summary>
        Public Property SkinName As String = ""
        Public Property UseDefaultLookAndFeel As Boolean = True
        Public Property TouchUIMode As DevExpress.Utils.DefaultBoolean
    End Class
    Partial Public Class DefaultLookAndFeel
        Inherits Component
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
    End Class
End Namespace

Namespace DevExpress.Skins
    Friend Module NamespaceHolder
    End Module
End Namespace

Namespace DevExpress.Data
    Public Enum ColumnSortOrder
        None
        Ascending
        Descending
    End Enum
    Public Enum UnboundColumnType
        Bound
        [Integer]
        [Decimal]
        DateTime
        [String]
        [Boolean]
        [Object]
    End Enum
    Public Enum SummaryItemType
        Sum
        Min
        Max
        Count
        Average
        Custom
        None
    End Enum
End Namespace

Namespace DevExpress.Data.Filtering
    ' A filter held as text in DataView.RowFilter syntax, which is how the grid stand-in writes its filters.
    Partial Public Class CriteriaOperator
        Public ReadOnly Property FilterString As String
        Public Sub New(filterString As String)
            Me.FilterString = filterString
        End Sub
        ''' <summary>
        ''' The text is wrapped without being parsed, so invalid syntax is not caught here.
        ''' DevExpress parses it into an operator tree and throws on a syntax error.
        ''' </summary>
        Public Shared Function Parse(filterString As String) As CriteriaOperator
            Return If(String.IsNullOrEmpty(filterString), Nothing, New CriteriaOperator(filterString))
        End Function
        Public Overrides Function ToString() As String
            Return FilterString
        End Function
    End Class
    Partial Public NotInheritable Class CriteriaToWhereClauseHelper
        ''' <summary>
        ''' The stored text is returned unchanged in this stub. DevExpress translates the criteria
        ''' language into a DataSet filter expression.
        ''' </summary>
        Public Shared Function GetDataSetWhere(criteria As CriteriaOperator) As String
            Return If(criteria Is Nothing, "", criteria.FilterString)
        End Function
    End Class
End Namespace
