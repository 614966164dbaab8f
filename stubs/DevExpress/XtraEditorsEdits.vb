' Stand-in for DevExpress.XtraEditors editors: TextEdit, MemoEdit, ButtonEdit over TextBox, CheckEdit/ToggleSwitch over CheckBox,
' DateEdit over DateTimePicker, ComboBoxEdit over ComboBox; EditValue with EditValueChanged so WinForms bindings work both ways.
Imports System.ComponentModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace DevExpress.XtraEditors
    ' Writes a changed EditValue to the bound data at once: Mono's EndCurrentEdit does not pull values from the controls.
    Friend Module BindingPush
        Friend Sub PushEditValue(c As Control, value As Object)
            Dim b = c.DataBindings("EditValue")
            If b Is Nothing OrElse b.BindingManagerBase Is Nothing OrElse b.BindingManagerBase.Count = 0 Then Return
            Try
                Dim pd = b.BindingManagerBase.GetItemProperties().Find(b.BindingMemberInfo.BindingField, True)
                Dim v = If(value, DBNull.Value)
                If pd Is Nothing Then Return
                ' A lookup's list value may be of another numeric type than the column: the same number is no change.
                Dim cur = pd.GetValue(b.BindingManagerBase.Current)
                If Object.Equals(cur, v) OrElse (TypeOf v IsNot String AndAlso RepositoryItemLookUpEditBase.SameValue(cur, v)) Then Return
                If TypeOf v Is String AndAlso pd.PropertyType IsNot GetType(String) Then Return
                b.WriteValue()
            Catch ex As Exception
            End Try
        End Sub
        ' Mono's pull on validation writes even an unchanged value and marks the row Modified; PushEditValue already
        ' writes each change, so that pull is switched off.
        Friend Sub NoPullOnValidation(c As Control)
            Dim b = c.DataBindings("EditValue")
            If b IsNot Nothing Then b.DataSourceUpdateMode = DataSourceUpdateMode.Never
        End Sub
        ' Enter moves on to the next control, as EnterMoveNextControl asks.
        Friend Sub MoveToNextControl(c As Control, e As KeyEventArgs)
            e.Handled = True
            c.FindForm()?.SelectNextControl(c, True, True, True, True)
        End Sub
    End Module

    Partial Public Class TextEdit
        Inherits TextBox
        Protected ReadOnly _props As RepositoryItemTextEdit
        Protected _value As Object
        Protected _setting As Boolean
        Public Event EditValueChanged As EventHandler
        Public Property EnterMoveNextControl As Boolean
        Public Property StyleController As Object
        Public Property MenuManager As Object

        Public Sub New()
            _props = CreateProperties()
            AddHandler _props.Changed, Sub() ApplyProperties()
            AddHandler DataBindings.CollectionChanged, Sub() PratiListu()
        End Sub
        ' Mono's CurrencyManager passes no ItemChanged on once its list started empty, so a value that code sets in the
        ' bound row would not show: the editor re-reads it.
        Private _lista As IBindingList
        Protected Overrides Sub OnBindingContextChanged(e As EventArgs)
            MyBase.OnBindingContextChanged(e)
            PratiListu()
        End Sub
        Private Sub PratiListu()
            NoPullOnValidation(Me)
            Dim b = DataBindings("EditValue")
            Dim l = TryCast(TryCast(b?.BindingManagerBase, CurrencyManager)?.List, IBindingList)
            If l Is Nothing OrElse l Is _lista Then Return
            If _lista IsNot Nothing Then RemoveHandler _lista.ListChanged, AddressOf ListaPromenjena
            _lista = l
            AddHandler l.ListChanged, AddressOf ListaPromenjena
        End Sub
        Private Sub ListaPromenjena(sender As Object, e As ListChangedEventArgs)
            Dim b = DataBindings("EditValue")
            If e.ListChangedType = ListChangedType.ItemChanged AndAlso b?.BindingManagerBase IsNot Nothing AndAlso e.NewIndex = b.BindingManagerBase.Position Then b.ReadValue()
        End Sub
        Protected Overridable Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemTextEdit
        End Function
        Public ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return _props
            End Get
        End Property
        Public Shadows Property [ReadOnly] As Boolean
            Get
                Return _props.ReadOnly
            End Get
            Set(value As Boolean)
                _props.ReadOnly = value
            End Set
        End Property

        Protected Overridable Sub ApplyProperties()
            Dim p = _props
            If p.Appearance.HasFont Then Font = p.Appearance.Font
            If p.Appearance.Options.UseForeColor Then ForeColor = p.Appearance.ForeColor
            Dim h = If(p.ReadOnly AndAlso p.AppearanceReadOnly.Options.UseTextOptions, p.AppearanceReadOnly.TextOptions.HAlignment, p.Appearance.TextOptions.HAlignment)
            TextAlign = If(h = HorzAlignment.Center, HorizontalAlignment.Center, If(h = HorzAlignment.Far, HorizontalAlignment.Right, HorizontalAlignment.Left))
            ' A MaxLength of 0 caps the text at 32767 characters, the TextBox default, whereas in
            ' DevExpress 0 means no limit.
            MaxLength = If(p.MaxLength > 0, p.MaxLength, 32767)
            PasswordChar = p.PasswordChar
            MyBase.ReadOnly = p.ReadOnly
            If p.ReadOnly AndAlso p.AppearanceReadOnly.Options.UseBackColor Then BackColor = p.AppearanceReadOnly.BackColor
            ' This only takes the editor out of the tab order, so a mouse click still focuses it,
            ' unlike DevExpress, where AllowFocused set to False keeps focus away from the editor.
            If Not p.AllowFocused Then TabStop = False
        End Sub

        Public Property EditValue As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                If Object.Equals(value, _value) Then Return
                _value = value
                ShowValue()
                OnEditValueChanged()
            End Set
        End Property
        Protected Sub OnEditValueChanged()
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            PushEditValue(Me, _value)
        End Sub
        ' Shows the current value as text without turning the text back into a value.
        Protected Sub ShowValue()
            _setting = True
            Try
                Text = FormatValue(_value)
            Finally
                _setting = False
            End Try
        End Sub
        Protected Overridable Function FormatValue(v As Object) As String
            Return If(v Is Nothing OrElse IsDBNull(v), "", v.ToString())
        End Function
        ' The type of the data column that EditValue is bound to, if any.
        Protected Function BoundType() As Type
            Dim b = DataBindings("EditValue")
            If b Is Nothing OrElse b.BindingManagerBase Is Nothing Then Return Nothing
            Dim pd = b.BindingManagerBase.GetItemProperties().Find(b.BindingMemberInfo.BindingField, True)
            Return pd?.PropertyType
        End Function
        Protected Overridable Function ParseText(t As String) As Object
            Dim target = BoundType()
            If target Is Nothing AndAlso _props.Mask.MaskType = Mask.MaskType.Numeric Then target = GetType(Decimal)
            If target Is Nothing OrElse target Is GetType(String) OrElse target Is GetType(Object) Then Return t
            If t.Trim() = "" Then Return DBNull.Value
            Try
                Return Convert.ChangeType(t, target)
            Catch
                Return t
            End Try
        End Function
        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            If _setting Then Return
            Dim v = ParseText(Text)
            If Object.Equals(v, _value) Then Return
            _value = v
            OnEditValueChanged()
        End Sub
        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If Not e.Handled AndAlso EnterMoveNextControl AndAlso e.KeyCode = Keys.Enter AndAlso Not Multiline Then
                e.SuppressKeyPress = True
                MoveToNextControl(Me, e)
            End If
        End Sub
    End Class

    Partial Public Class MemoEdit
        Inherits TextEdit
        Public Sub New()
            Multiline = True
            ScrollBars = ScrollBars.Vertical
        End Sub
        Protected Overrides Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemMemoEdit
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemMemoEdit
            Get
                Return CType(_props, RepositoryItemMemoEdit)
            End Get
        End Property
    End Class

    ' A TextBox with its editor buttons as small buttons inside its right edge.
    Partial Public Class ButtonEdit
        Inherits TextEdit
        ''' <summary>
        ''' Only ButtonClick is raised when a button is clicked; DevExpress's ButtonEdit also raises
        ''' ButtonPressed, which this stub lacks.
        ''' </summary>
        Public Event ButtonClick As ButtonPressedEventHandler
        Private ReadOnly _buttons As New List(Of Button)
        Protected Overrides Function CreateProperties() As RepositoryItemTextEdit
            Return New RepositoryItemButtonEdit
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemButtonEdit
            Get
                Return CType(_props, RepositoryItemButtonEdit)
            End Get
        End Property
        Protected Overridable Function ShownButtons() As List(Of EditorButton)
            Return Properties.Buttons.Where(Function(b) b.Visible).ToList()
        End Function
        Private _shown As String
        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            Dim sig = String.Join(",", ShownButtons().Select(Function(b) b.Kind.ToString() & b.Caption & b.Enabled.ToString()))
            If sig = _shown Then Return
            _shown = sig
            For Each b In _buttons
                Controls.Remove(b) : b.Dispose()
            Next
            _buttons.Clear()
            For Each eb In ShownButtons()
                Dim ebl = eb
                Dim b As New Button With {.Dock = DockStyle.Right, .Width = 20, .TabStop = False, .Cursor = Cursors.Default, .Enabled = eb.Enabled, .Text = eb.Caption}
                AddHandler b.Click, Sub() OnClickButton(ebl)
                If eb.Caption = "" Then AddHandler b.Paint, Sub(s, e) PaintGlyph(e.Graphics, b.ClientRectangle, ebl.Kind)
                _buttons.Add(b)
                Controls.Add(b)
            Next
        End Sub
        Private Shared Sub PaintGlyph(g As Graphics, r As Rectangle, kind As ButtonPredefines)
            Dim cx = r.Width \ 2, cy = r.Height \ 2
            Select Case kind
                Case ButtonPredefines.Combo
                    g.FillPolygon(Brushes.Black, {New Point(cx - 4, cy - 2), New Point(cx + 4, cy - 2), New Point(cx, cy + 2)})
                Case ButtonPredefines.Delete
                    g.DrawLine(Pens.Black, cx - 3, cy - 3, cx + 3, cy + 3) : g.DrawLine(Pens.Black, cx - 3, cy + 3, cx + 3, cy - 3)
                ' Every kind other than Combo and Delete, such as Plus, is drawn as three dots,
                ' while DevExpress draws each predefined glyph.
                Case Else
                    For i = -1 To 1
                        g.FillRectangle(Brushes.Black, cx + i * 4 - 1, cy, 2, 2)
                    Next
            End Select
        End Sub
        Protected Overridable Sub OnClickButton(b As EditorButton)
            RaiseEvent ButtonClick(Me, New ButtonPressedEventArgs(b))
        End Sub
    End Class

    Partial Public Class CheckEdit
        Inherits CheckBox
        Protected ReadOnly _props As RepositoryItemCheckEdit
        Public Event EditValueChanged As EventHandler
        Public Property EnterMoveNextControl As Boolean
        Public Property StyleController As Object
        Public Property MenuManager As Object
        Public Sub New()
            _props = CreateProperties()
            AddHandler _props.Changed, Sub() ApplyProperties()
            AddHandler DataBindings.CollectionChanged, Sub() NoPullOnValidation(Me)
        End Sub
        Protected Overridable Function CreateProperties() As RepositoryItemCheckEdit
            Return New RepositoryItemCheckEdit
        End Function
        Public ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return _props
            End Get
        End Property
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value
                _props?.SetCaption(value)
            End Set
        End Property
        Protected Overridable Sub ApplyProperties()
            Dim p = _props
            If p.Appearance.HasFont Then Font = p.Appearance.Font
            If p.Appearance.Options.UseForeColor Then ForeColor = p.Appearance.ForeColor
            Text = p.Caption
            CheckAlign = If(p.GlyphAlignment = HorzAlignment.Center, ContentAlignment.MiddleCenter, If(p.GlyphAlignment = HorzAlignment.Far, ContentAlignment.MiddleRight, ContentAlignment.MiddleLeft))
            If p.GlyphAlignment = HorzAlignment.Far Then TextAlign = ContentAlignment.MiddleLeft
            AutoCheck = Not p.ReadOnly
        End Sub
        ''' <summary>
        ''' Always the Boolean of Checked, with no ValueChecked or ValueUnchecked mapping and no
        ''' grayed null state, both of which DevExpress's CheckEdit offers.
        ''' </summary>
        Public Property EditValue As Object
            Get
                Return Checked
            End Get
            Set(value As Object)
                Checked = value IsNot Nothing AndAlso Not IsDBNull(value) AndAlso CBool(value)
            End Set
        End Property
        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            MyBase.OnCheckedChanged(e)
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            PushEditValue(Me, Checked)
        End Sub
        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If EnterMoveNextControl AndAlso e.KeyCode = Keys.Enter Then
                MoveToNextControl(Me, e)
            End If
        End Sub
    End Class

    Partial Public Class ToggleSwitch
        Inherits CheckEdit
        Public Event Toggled As EventHandler
        Protected Overrides Function CreateProperties() As RepositoryItemCheckEdit
            Return New RepositoryItemToggleSwitch
        End Function
        Public Shadows ReadOnly Property Properties As RepositoryItemToggleSwitch
            Get
                Return CType(_props, RepositoryItemToggleSwitch)
            End Get
        End Property
        Public Property IsOn As Boolean
            Get
                Return Checked
            End Get
            Set(value As Boolean)
                Checked = value
            End Set
        End Property
        Protected Overrides Sub ApplyProperties()
            MyBase.ApplyProperties()
            Text = If(Checked, Properties.OnText, Properties.OffText)
        End Sub
        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            Text = If(Checked, Properties.OnText, Properties.OffText)
            MyBase.OnCheckedChanged(e)
            RaiseEvent Toggled(Me, EventArgs.Empty)
        End Sub
    End Class

    ' A DateTimePicker whose EditValue may be empty (Nothing), shown as a blank field. Its value is the chosen day
    ' at midnight, as with a date-only mask.
    Partial Public Class DateEdit
        Inherits DateTimePicker
        Implements IMessageFilter
        Private ReadOnly _props As New RepositoryItemDateEdit
        Private _null As Boolean
        ' Mono's drop-down calendar: a window of its own, outside the form.
        Private ReadOnly _calendar As MonthCalendar = TryCast(GetType(DateTimePicker).GetField("month_calendar", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)?.GetValue(Me), MonthCalendar)
        Public Event EditValueChanged As EventHandler
        Public Property EnterMoveNextControl As Boolean
        Public Property StyleController As Object
        ''' <summary>
        ''' The field always shows the culture's short date pattern; the display format and edit
        ''' mask in Properties are not applied, as DevExpress's DateEdit would apply them.
        ''' </summary>
        Private ReadOnly _kratko As String = Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern
        Public Sub New()
            Format = DateTimePickerFormat.Custom
            Prazno(False)
            Value = Date.Today
            AddHandler _props.Changed, Sub()
                                           If _props.Appearance.HasFont Then Font = _props.Appearance.Font
                                       End Sub
            ' A day chosen in an empty field is set even when it is the day the picker holds (no ValueChanged then).
            If _calendar IsNot Nothing Then AddHandler _calendar.DateSelected, Sub(s, e) If _null Then DateTime = e.Start
        End Sub
        Public ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return _props
            End Get
        End Property
        Public Property EditValue As Object
            Get
                Return If(_null, Nothing, CObj(Value))
            End Get
            Set(v As Object)
                If v Is Nothing OrElse IsDBNull(v) OrElse (TypeOf v Is String AndAlso CStr(v) = "") Then
                    If _null Then Return
                    Prazno(True)
                    OnEditValueChanged()
                Else
                    DateTime = CDate(v)
                End If
            End Set
        End Property
        Public Property DateTime As Date
            Get
                Return If(_null, Date.MinValue, Value)
            End Get
            Set(v As Date)
                Dim wasNull = _null
                Prazno(False)
                If v < MinDate Then v = MinDate
                If Value = v Then
                    If wasNull Then OnEditValueChanged()
                Else
                    Value = v
                End If
            End Set
        End Property
        Protected Overrides Sub OnValueChanged(e As EventArgs)
            ' The picker keeps the time of day when a day is chosen; the day alone is the value.
            If Value.TimeOfDay <> TimeSpan.Zero Then Value = Value.Date : Return
            If _null Then Prazno(False)
            MyBase.OnValueChanged(e)
            OnEditValueChanged()
        End Sub
        ' An empty field is shown with a blank format. Mono's Format setter recreates the handle, which drops the
        ' keyboard focus; CustomFormat only changes the text.
        Private Sub Prazno(b As Boolean)
            _null = b
            CustomFormat = If(b, " ", _kratko)
            Invalidate()
        End Sub
        Private Sub OnEditValueChanged()
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            PushEditValue(Me, EditValue)
        End Sub
        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If EnterMoveNextControl AndAlso e.KeyCode = Keys.Enter Then
                MoveToNextControl(Me, e)
            End If
        End Sub
        ' An Alt key in the open calendar reaches Mono's ToolStripManager.ProcessMenuKey, which casts the calendar's
        ' window to a Form and ends the program. Here it closes the calendar and goes to this editor's form instead.
        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            Application.AddMessageFilter(Me)
        End Sub
        Protected Overrides Sub OnHandleDestroyed(e As EventArgs)
            Application.RemoveMessageFilter(Me)
            MyBase.OnHandleDestroyed(e)
        End Sub
        Private Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
            Const WM_SYSKEYDOWN = &H104, WM_SYSCHAR = &H106
            If m.Msg < WM_SYSKEYDOWN OrElse m.Msg > WM_SYSCHAR OrElse _calendar Is Nothing OrElse Control.FromHandle(m.HWnd) IsNot _calendar Then Return False
            If _calendar.Visible Then GetType(DateTimePicker).GetMethod("HideMonthCalendar", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Me, Nothing)
            If m.Msg = WM_SYSCHAR Then ProcessDialogChar(ChrW(m.WParam.ToInt32()))
            ' The key-down goes on: Mono turns it into the WM_SYSCHAR for the mnemonic.
            Return m.Msg <> WM_SYSKEYDOWN
        End Function
    End Class

    ' A ComboBox filled from Properties.Items; a list only when the text editor is disabled.
    Partial Public Class ComboBoxEdit
        Inherits ComboBox
        Private ReadOnly _props As New RepositoryItemComboBox
        Public Event EditValueChanged As EventHandler
        Public Property EnterMoveNextControl As Boolean
        Public Property StyleController As Object
        Public Sub New()
            AddHandler _props.Changed, Sub() ApplyProperties()
            AddHandler DataBindings.CollectionChanged, Sub() NoPullOnValidation(Me)
        End Sub
        Public ReadOnly Property Properties As RepositoryItemComboBox
            Get
                Return _props
            End Get
        End Property
        Private Sub ApplyProperties()
            Dim v = EditValue
            If _props.Appearance.HasFont Then Font = _props.Appearance.Font
            DropDownStyle = If(_props.TextEditStyle = TextEditStyles.Standard, ComboBoxStyle.DropDown, ComboBoxStyle.DropDownList)
            MaxDropDownItems = Math.Max(1, _props.DropDownRows)
            Items.Clear()
            Items.AddRange(_props.Items.ToArray())
            EditValue = v
        End Sub
        Public Property EditValue As Object
            Get
                ' In DropDown mode EditValue is the typed text, always a String, even when the
                ' items are other objects; DevExpress's ComboBoxEdit keeps the chosen item itself.
                Return If(DropDownStyle = ComboBoxStyle.DropDownList, SelectedItem, CObj(Text))
            End Get
            Set(v As Object)
                If DropDownStyle = ComboBoxStyle.DropDownList Then
                    Dim i = If(v Is Nothing OrElse IsDBNull(v), -1, Items.IndexOf(v))
                    If i < 0 AndAlso v IsNot Nothing AndAlso Not IsDBNull(v) Then i = Items.Cast(Of Object).ToList().FindIndex(Function(x) String.Equals(x.ToString(), v.ToString(), StringComparison.OrdinalIgnoreCase))
                    SelectedIndex = i
                Else
                    Text = If(v Is Nothing OrElse IsDBNull(v), "", v.ToString())
                End If
            End Set
        End Property
        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            PushEditValue(Me, EditValue)
        End Sub
        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e)
            If DropDownStyle = ComboBoxStyle.DropDownList Then Return
            RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            PushEditValue(Me, EditValue)
        End Sub
        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            MyBase.OnKeyDown(e)
            If EnterMoveNextControl AndAlso e.KeyCode = Keys.Enter AndAlso Not DroppedDown Then
                MoveToNextControl(Me, e)
            End If
        End Sub
    End Class
End Namespace
