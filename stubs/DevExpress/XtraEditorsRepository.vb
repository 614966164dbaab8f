' Stand-in for DevExpress.XtraEditors.Repository, .Controls and .Mask: editor property bags, editor buttons and lookup columns.
Imports System.ComponentModel
Imports System.Collections.ObjectModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors.Repository
    ' Properties of an editor; Changed tells the owning editor to apply them.
    Partial Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize
        ''' <summary>
        ''' Changed is raised only by setters and collections that call OnChanged, and by changes to
        ''' the Appearance and AppearanceReadOnly objects. Settings such as NullText, AllowFocused
        ''' or AppearanceFocused are stored without any notice. DevExpress repository items, by
        ''' contrast, notify their editor when their properties change.
        ''' </summary>
        Friend Event Changed As EventHandler
        Public Property Name As String
        Public Property AutoHeight As Boolean = True
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceDisabled As New AppearanceObject
        Public ReadOnly Property AppearanceFocused As New AppearanceObject
        Public ReadOnly Property AppearanceReadOnly As New AppearanceObject
        Public Property AllowFocused As Boolean = True
        Public Property AllowNullInput As DefaultBoolean = DefaultBoolean.Default
        Private _ro As Boolean
        Public Property [ReadOnly] As Boolean
            Get
                Return _ro
            End Get
            Set(value As Boolean)
                _ro = value : OnChanged()
            End Set
        End Property
        Public Sub New()
            AddHandler Appearance.Changed, Sub() OnChanged()
            AddHandler AppearanceReadOnly.Changed, Sub() OnChanged()
        End Sub
        Public Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        ''' <summary>
        ''' BeginInit does nothing here, so setters called between BeginInit and EndInit raise
        ''' Changed at once, and EndInit raises it once more. DevExpress repository items hold
        ''' change notifications back until EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            OnChanged()
        End Sub
    End Class

    Partial Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Private _max As Integer
        Private _pwd As Char
        Public ReadOnly Property Mask As New Mask.MaskProperties
        Public Property NullText As String = ""
        Public Property NullValuePrompt As String
        Public Property NullValuePromptShowForEmptyValue As Boolean
        Public Property ShowNullValuePromptWhenFocused As Boolean
        Public Property MaxLength As Integer
            Get
                Return _max
            End Get
            Set(value As Integer)
                _max = value : OnChanged()
            End Set
        End Property
        Public Property PasswordChar As Char
            Get
                Return _pwd
            End Get
            Set(value As Char)
                _pwd = value : OnChanged()
            End Set
        End Property
    End Class

    Partial Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit
        Public Property LinesCount As Integer
    End Class

    Partial Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit
        Public ReadOnly Property Buttons As New EditorButtonCollection(Me)
        Public Property TextEditStyle As TextEditStyles
    End Class

    Partial Public Class RepositoryItemPopupBase
        Inherits RepositoryItemButtonEdit
        Public ReadOnly Property AppearanceDropDown As New AppearanceObject
        Public Property PopupSizeable As Boolean = True
        Public Property PopupFormMinSize As Size
    End Class

    Partial Public Class RepositoryItemComboBox
        Inherits RepositoryItemPopupBase
        Public ReadOnly Property Items As New ComboBoxItemCollection(Me)
        Public Property DropDownRows As Integer = 7
    End Class

    Partial Public Class RepositoryItemDateEdit
        Inherits RepositoryItemPopupBase
        Public ReadOnly Property CalendarTimeProperties As New RepositoryItemButtonEdit
    End Class

    Partial Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
        Private _caption As String = ""
        Public Property GlyphAlignment As HorzAlignment
        Public Property GlyphVerticalAlignment As VertAlignment
        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = value : OnChanged()
            End Set
        End Property
        Friend Sub SetCaption(value As String)
            _caption = value
        End Sub
    End Class

    Partial Public Class RepositoryItemToggleSwitch
        Inherits RepositoryItemCheckEdit
        Private _on As String = "On", _off As String = "Off"
        Public Property OnText As String
            Get
                Return _on
            End Get
            Set(value As String)
                _on = value : OnChanged()
            End Set
        End Property
        Public Property OffText As String
            Get
                Return _off
            End Get
            Set(value As String)
                _off = value : OnChanged()
            End Set
        End Property
    End Class

    ' Data source, members and popup settings shared by LookUpEdit and GridLookUpEdit.
    Partial Public Class RepositoryItemLookUpEditBase
        Inherits RepositoryItemPopupBase
        Private _ds As Object, _vm As String = "", _dm As String = ""
        Public ReadOnly Property AppearanceDropDownHeader As New AppearanceObject
        Public Property BestFitMode As BestFitMode
        Public Property BestFitRowCount As Integer
        Public Property DropDownRows As Integer = 7
        Public Property HotTrackItems As Boolean = True
        Public Property PopupFilterMode As PopupFilterMode
        Public Property SearchMode As SearchMode = SearchMode.AutoComplete
        Public Property ShowFooter As Boolean = True
        Public Property ShowHeader As Boolean = True
        Public Property UseDropDownRowsAsMaxCount As Boolean
        Public Property DataSource As Object
            Get
                Return _ds
            End Get
            Set(value As Object)
                Dim l = TryCast(GetRows(), IBindingList)
                If l IsNot Nothing Then RemoveHandler l.ListChanged, AddressOf ListChanged
                _ds = value
                l = TryCast(GetRows(), IBindingList)
                If l IsNot Nothing Then AddHandler l.ListChanged, AddressOf ListChanged
                OnChanged()
            End Set
        End Property
        Public Property ValueMember As String
            Get
                Return _vm
            End Get
            Set(value As String)
                _vm = If(value, "") : OnChanged()
            End Set
        End Property
        Public Property DisplayMember As String
            Get
                Return _dm
            End Get
            Set(value As String)
                _dm = If(value, "") : OnChanged()
            End Set
        End Property
        Public Sub ForceInitialize()
            OnChanged()
        End Sub
        Private Sub ListChanged(sender As Object, e As ListChangedEventArgs)
            OnChanged()
        End Sub

        ' The rows of the data source: DataRowViews for a table or view, else the list's items.
        Friend Function GetRows() As IList
            Dim ds = _ds
            If TypeOf ds Is DataTable Then Return CType(ds, DataTable).DefaultView
            If TypeOf ds Is IListSource Then Return CType(ds, IListSource).GetList()
            If TypeOf ds Is IList Then Return CType(ds, IList)
            If TypeOf ds Is IEnumerable Then Return New ArrayList(CType(ds, IEnumerable).Cast(Of Object)().ToArray())
            Return New ArrayList
        End Function
        Friend Shared Function FieldOf(row As Object, field As String) As Object
            If row Is Nothing Then Return Nothing
            If field = "" Then Return row
            If TypeOf row Is DataRowView Then
                Dim drv = CType(row, DataRowView)
                Return If(drv.Row.Table.Columns.Contains(field), drv(field), Nothing)
            End If
            Dim pd = TypeDescriptor.GetProperties(row).Find(field, True)
            Return If(pd Is Nothing, row, pd.GetValue(row))
        End Function
        Friend Shared Function SameValue(a As Object, b As Object) As Boolean
            If a Is Nothing OrElse IsDBNull(a) OrElse b Is Nothing OrElse IsDBNull(b) Then Return False
            If a.Equals(b) Then Return True
            Try
                If IsNumeric(a) AndAlso IsNumeric(b) Then Return CDec(a) = CDec(b)
            Catch
            End Try
            Return String.Equals(a.ToString(), b.ToString())
        End Function
        Friend Function FindRow(value As Object) As Object
            For Each r In GetRows()
                If SameValue(FieldOf(r, _vm), value) Then Return r
            Next
            Return Nothing
        End Function
        ' The field names of the data source, in column order.
        Friend Function FieldNames() As List(Of String)
            Dim l As New List(Of String)
            Dim rows = GetRows()
            If TypeOf rows Is DataView Then
                For Each c As DataColumn In CType(rows, DataView).Table.Columns
                    l.Add(c.ColumnName)
                Next
            ElseIf TypeOf rows Is ITypedList Then
                For Each pd As PropertyDescriptor In CType(rows, ITypedList).GetItemProperties(Nothing)
                    l.Add(pd.Name)
                Next
            ElseIf rows.Count > 0 AndAlso Not (TypeOf rows(0) Is String OrElse rows(0).GetType().IsPrimitive) Then
                For Each pd As PropertyDescriptor In TypeDescriptor.GetProperties(rows(0))
                    l.Add(pd.Name)
                Next
            End If
            Return l
        End Function
    End Class

    Partial Public Class RepositoryItemLookUpEdit
        Inherits RepositoryItemLookUpEditBase
        Public ReadOnly Property Columns As New LookUpColumnInfoCollection
        Public Sub PopulateColumns()
            Columns.Clear()
            For Each f In FieldNames()
                Columns.Add(New LookUpColumnInfo(f, f))
            Next
        End Sub
    End Class

    Partial Public Class RepositoryItemGridLookUpEdit
        Inherits RepositoryItemLookUpEditBase
        ' The popup's GridView (of the grid stand-in); its visible columns are the popup's columns.
        Public Property PopupView As Object
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Controls
    Public Enum ButtonPredefines
        Glyph
        Ellipsis
        Combo
        Delete
    End Enum
    Public Enum SearchMode
        OnlyInPopup
        AutoComplete
        AutoFilter
        AutoSearch
    End Enum
    Public Enum BestFitMode
        None
        BestFit
        BestFitResizePopup
    End Enum
    Public Enum BorderStyles
        [Default]
        NoBorder
        Simple
        Flat
        HotFlat
        UltraFlat
        Style3D
        Office2003
    End Enum
    Public Enum TextEditStyles
        Standard
        DisableTextEditor
        HideTextEditor
    End Enum

    Partial Public Class EditorButton
        Public Property Kind As ButtonPredefines = ButtonPredefines.Ellipsis
        Public Property Caption As String = ""
        Public Property Visible As Boolean = True
        Public Property Enabled As Boolean = True
        Public Sub New()
        End Sub
        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub
    End Class

    Partial Public Class EditorButtonCollection
        Inherits Collection(Of EditorButton)
        Private ReadOnly _owner As Repository.RepositoryItem
        Public Sub New(owner As Repository.RepositoryItem)
            _owner = owner
        End Sub
        Public Sub AddRange(buttons As EditorButton())
            For Each b In buttons
                Items.Add(b)
            Next
            _owner.OnChanged()
        End Sub
        ''' <summary>
        ''' Only inserts and AddRange notify the owner in this stub; removing or clearing buttons
        ''' leaves the editor unaware. DevExpress's button collection also reports removals.
        ''' </summary>
        Protected Overrides Sub InsertItem(index As Integer, item As EditorButton)
            MyBase.InsertItem(index, item)
            _owner.OnChanged()
        End Sub
    End Class

    Partial Public Class ComboBoxItemCollection
        Inherits Collection(Of Object)
        Private ReadOnly _owner As Repository.RepositoryItem
        Public Sub New(owner As Repository.RepositoryItem)
            _owner = owner
        End Sub
        Public Sub AddRange(items As Object())
            For Each i In items
                Me.Items.Add(i)
            Next
            _owner.OnChanged()
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As Object)
            MyBase.InsertItem(index, item)
            _owner.OnChanged()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _owner.OnChanged()
        End Sub
    End Class

    Partial Public Class ButtonPressedEventArgs
        Inherits EventArgs
        Public ReadOnly Property Button As EditorButton
        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub
    End Class
    Public Delegate Sub ButtonPressedEventHandler(sender As Object, e As ButtonPressedEventArgs)

    Partial Public Class LookUpColumnInfo
        Public Property FieldName As String = ""
        Public Property Caption As String = ""
        Public Property Width As Integer = 20
        Public Property FormatType As FormatType
        Public Property FormatString As String = ""
        Public Property Visible As Boolean = True
        Public Property Alignment As HorzAlignment
        Public Property SortOrder As DevExpress.Data.ColumnSortOrder
        Public Property AllowSort As DefaultBoolean
        Public Sub New()
        End Sub
        Public Sub New(fieldName As String, caption As String)
            Me.FieldName = fieldName : Me.Caption = caption
        End Sub
        Public Sub New(fieldName As String, caption As String, width As Integer, formatType As FormatType, formatString As String, visible As Boolean, alignment As HorzAlignment)
            Me.New(fieldName, caption)
            Me.Width = width : Me.FormatType = formatType : Me.FormatString = formatString : Me.Visible = visible : Me.Alignment = alignment
        End Sub
        Public Sub New(fieldName As String, caption As String, width As Integer, formatType As FormatType, formatString As String, visible As Boolean, alignment As HorzAlignment, sortOrder As DevExpress.Data.ColumnSortOrder, allowSort As DefaultBoolean)
            Me.New(fieldName, caption, width, formatType, formatString, visible, alignment)
            Me.SortOrder = sortOrder : Me.AllowSort = allowSort
        End Sub
    End Class

    Partial Public Class LookUpColumnInfoCollection
        Inherits Collection(Of LookUpColumnInfo)
        Default Public Overloads ReadOnly Property Item(fieldName As String) As LookUpColumnInfo
            Get
                Return Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
        Public Sub AddRange(columns As LookUpColumnInfo())
            For Each c In columns
                Add(c)
            Next
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Mask
    Public Enum MaskType
        None
        DateTime
        DateTimeAdvancingCaret
        Numeric
        RegEx
        Regular
        Simple
        Custom
    End Enum
    Partial Public Class MaskProperties
        Public Property EditMask As String = ""
        Public Property MaskType As MaskType
    End Class
End Namespace

Namespace DevExpress.XtraEditors.DXErrorProvider
    Friend Module NamespaceHolder
    End Module
End Namespace

Namespace DevExpress.XtraEditors.Behaviors
    Partial Public NotInheritable Class OpenFileBehaviorSourceForButtonEdit
    End Class
    Partial Public NotInheritable Class OpenFolderBehaviorSourceForButtonEdit
    End Class
End Namespace
