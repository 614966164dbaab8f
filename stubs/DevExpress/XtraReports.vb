' Stand-in for DevExpress.XtraReports (UI, Parameters): the report, its bands, tables, cells, bindings, calculated fields, parameters and summaries, as the report classes build them. XtraReportsEngine.vb prints them.
Imports System.ComponentModel
Imports DevExpress.Drawing
Imports DevExpress.XtraPrinting

Namespace DevExpress.XtraReports
    Public Enum ScriptLanguage
        VisualBasic
    End Enum
End Namespace

Namespace DevExpress.XtraReports.Parameters
    Partial Public Class Parameter
        Private _value As Object, _set As Boolean
        Public Property Name As String
        Public Property Description As String
        Public Property Type As Type = GetType(String)
        Public Property ValueInfo As String
        Public Property Visible As Boolean = True
        Public Property Value As Object
            Get
                If _set OrElse ValueInfo Is Nothing Then Return _value
                Return Convert.ChangeType(ValueInfo, Type, Globalization.CultureInfo.InvariantCulture)
            End Get
            Set(v As Object)
                _value = v : _set = True
            End Set
        End Property
    End Class

    Partial Public Class ParameterCollection
        Inherits List(Of Parameter)
        Default Public Overloads ReadOnly Property Item(name As String) As Parameter
            Get
                Return Find(Function(p) String.Equals(p.Name, name, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
    End Class
End Namespace

Namespace DevExpress.XtraReports.UI
    Public Enum SummaryFunc
        Sum = 0
        Custom = 21
    End Enum
    Public Enum SummaryRunning
        None
        Report
        Page
    End Enum
    Public Enum ReportUnit
        TenthsOfAMillimeter
    End Enum
    Public Enum SnappingMode
        SnapToGrid
    End Enum

    Partial Public Class StylePriority
        Public Property UseBackColor As Boolean = True
        Public Property UseBorderColor As Boolean = True
        Public Property UseBorders As Boolean = True
        Public Property UseFont As Boolean = True
        Public Property UseForeColor As Boolean = True
        Public Property UsePadding As Boolean = True
        Public Property UseTextAlignment As Boolean = True
    End Class

    Partial Public Class XRControl
        Inherits Component
        Implements IEnumerable, ISupportInitialize
        Public Event BeforePrint As EventHandler(Of CancelEventArgs)
        Public Property Name As String
        Public Property Text As String = ""
        Public Property Tag As Object
        Public Property Visible As Boolean = True
        Public Property Dpi As Single
        Public Property Font As DXFont
        Public Property BackColor As Color
        Public Property ForeColor As Color
        Public Property BorderColor As Color
        Public Property Borders As BorderSide
        Public Property Padding As PaddingInfo
        Public Property TextAlignment As TextAlignment
        Public Property LocationFloat As Utils.PointFloat
        Public Property SizeF As SizeF
        Public Property HeightF As Single
        Public Property Weight As Double
        Public Property CanGrow As Boolean = True
        Public Property CanShrink As Boolean
        Public Property Multiline As Boolean
        Public Property WordWrap As Boolean = True
        Public ReadOnly Property StylePriority As New StylePriority
        Public ReadOnly Property Controls As New List(Of XRControl)
        Public ReadOnly Property DataBindings As New List(Of XRBinding)
        Public ReadOnly Property ExpressionBindings As New List(Of ExpressionBinding)
        Public Property LocationF As PointF
            Get
                Return New PointF(LocationFloat.X, LocationFloat.Y)
            End Get
            Set(value As PointF)
                LocationFloat = New Utils.PointFloat(value.X, value.Y)
            End Set
        End Property
        Public Overridable Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return Controls.GetEnumerator()
        End Function
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        ' Raises BeforePrint; True when the control then prints.
        Friend Function OnBeforePrint() As Boolean
            Dim e As New CancelEventArgs()
            RaiseEvent BeforePrint(Me, e)
            Return Visible AndAlso Not e.Cancel
        End Function
    End Class

    Partial Public Class XRFieldEmbeddableControl
        Inherits XRControl
    End Class

    Partial Public Class XRLabel
        Inherits XRFieldEmbeddableControl
        Public Property TextFormatString As String
        Public Property Summary As XRSummary
        Public Event SummaryReset As EventHandler
        Public Event SummaryRowChanged As EventHandler
        Public Event SummaryGetResult As EventHandler(Of SummaryGetResultEventArgs)
        Private acc As Decimal
        Friend Sub OnSummaryReset()
            acc = 0
            RaiseEvent SummaryReset(Me, EventArgs.Empty)
        End Sub
        Friend Sub OnSummaryRowChanged(value As Object)
            RaiseEvent SummaryRowChanged(Me, EventArgs.Empty)
            If value IsNot Nothing AndAlso Not IsDBNull(value) AndAlso IsNumeric(value) Then acc += CDec(value)
        End Sub
        Friend Function OnSummaryGetResult() As Object
            Dim own As Object = If(Summary.Func = SummaryFunc.Custom, Nothing, CObj(acc))
            Dim e As New SummaryGetResultEventArgs With {.Result = own}
            RaiseEvent SummaryGetResult(Me, e)
            Return If(e.Handled, e.Result, own)
        End Function
    End Class

    Partial Public Class XRTableCell
        Inherits XRLabel
    End Class

    Partial Public Class XRTableRow
        Inherits XRControl
        Public ReadOnly Property Cells As New List(Of XRTableCell)
        Public Overrides Function GetEnumerator() As IEnumerator
            Return Cells.GetEnumerator()
        End Function
    End Class

    Partial Public Class XRTable
        Inherits XRControl
        Public ReadOnly Property Rows As New List(Of XRTableRow)
        Public Overrides Function GetEnumerator() As IEnumerator
            Return Rows.GetEnumerator()
        End Function
    End Class

    Partial Public Class XRPictureBox
        Inherits XRControl
        Public Property Image As Image
        Public Property ImageAlignment As ImageAlignment
        Public Property Sizing As ImageSizeMode
    End Class

    Partial Public Class Band
        Inherits XRControl
    End Class
    Partial Public Class DetailBand
        Inherits Band
    End Class
    Partial Public Class TopMarginBand
        Inherits Band
    End Class
    Partial Public Class BottomMarginBand
        Inherits Band
    End Class
    Partial Public Class ReportHeaderBand
        Inherits Band
    End Class
    Partial Public Class ReportFooterBand
        Inherits Band
    End Class
    Partial Public Class PageFooterBand
        Inherits Band
    End Class

    Partial Public Class XtraReportBase
        Inherits Band
        Public ReadOnly Property Bands As New List(Of Band)
        Public Property DataMember As String = ""
        Public Property DataSource As Object
        Public Property Level As Integer
        ' The report's bands, as clsLokalizacija walks them.
        Public ReadOnly Property Band As Band
            Get
                Return Me
            End Get
        End Property
        Public Overrides Function GetEnumerator() As IEnumerator
            Return Bands.GetEnumerator()
        End Function
        ' Print state: the data member path, the row being printed, the enclosing report.
        Friend Path As String, CurrentRow As DataRow, Outer As XtraReportBase, Root As XtraReport
        Public Function GetCurrentColumnValue(columnName As String) As Object
            If Root Is Nothing Then Return Nothing
            Return ReportRenderer.Field(Me, columnName)
        End Function
    End Class

    Partial Public Class DetailReportBand
        Inherits XtraReportBase
    End Class

    Partial Public Class XtraReport
        Inherits XtraReportBase
        Public ReadOnly Property Parameters As New Global.DevExpress.XtraReports.Parameters.ParameterCollection
        Public ReadOnly Property CalculatedFields As New List(Of CalculatedField)
        Public Property DataSourceSchema As String
        Public Property DisplayName As String
        Public Property Margins As DXMargins
        Public Property PageHeight As Integer
        Public Property PageWidth As Integer
        Public Property PaperKind As Drawing.Printing.DXPaperKind
        Public Property ReportUnit As ReportUnit
        Public Property ScriptLanguage As ScriptLanguage
        Public Property SnapGridSize As Single
        Public Property SnappingMode As SnappingMode
        Public Property Version As String
    End Class

    Partial Public Class XRBinding
        Public Sub New(propertyName As String, dataSource As Object, dataMember As String, Optional formatString As String = "")
            Me.PropertyName = propertyName : Me.DataSource = dataSource : Me.DataMember = dataMember : Me.FormatString = formatString
        End Sub
        Public Sub New(parameter As Global.DevExpress.XtraReports.Parameters.Parameter, propertyName As String, formatString As String)
            Me.Parameter = parameter : Me.PropertyName = propertyName : Me.FormatString = formatString
        End Sub
        Public Property PropertyName As String
        Public Property DataSource As Object
        Public Property DataMember As String
        Public Property FormatString As String
        Public Property Parameter As Global.DevExpress.XtraReports.Parameters.Parameter
    End Class

    Partial Public Class ExpressionBinding
        Public Sub New()
        End Sub
        Public Sub New(eventName As String, propertyName As String, expression As String)
            Me.EventName = eventName : Me.PropertyName = propertyName : Me.Expression = expression
        End Sub
        Public Property EventName As String
        Public Property PropertyName As String
        Public Property Expression As String
    End Class

    Partial Public Class CalculatedField
        Public Property Name As String
        Public Property DataMember As String
        Public Property Expression As String
    End Class

    Partial Public Class XRSummary
        Public Property Func As SummaryFunc
        Public Property Running As SummaryRunning
    End Class

    Partial Public Class SummaryGetResultEventArgs
        Inherits EventArgs
        Public Property Result As Object
        Public Property Handled As Boolean
    End Class
End Namespace
