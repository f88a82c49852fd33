' Stand-in for DevExpress (not the real library): the text-box based editors TextEdit, ButtonEdit,
' ImageComboBoxEdit, DateEdit and SpinEdit, each a Control holding a TextBox and its editor buttons.
Imports System.Linq
Imports System.Globalization
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors
    ''' <summary>A single-line text editor. Keys pressed in the inner box are raised as this control's KeyDown
    ''' (the form's KeyPreview still sees them first); a key the handlers leave unhandled goes to OnEditorKey.</summary>
    Public Class TextEdit
        Inherits Control

        Friend ReadOnly Box As New TextBox
        Private ReadOnly _props As TextEditProperties
        Private _settingText As Integer
        ''' <summary>True between the inner box's Enter and Leave (Focused is unreliable inside Leave).</summary>
        Friend Editing As Boolean

        Public Event EditValueChanged As EventHandler

        Public Sub New()
            _props = CreateProperties()
            AddHandler _props.Changed, Sub(s, e) OnPropertiesChanged()
            SetStyle(ControlStyles.Selectable, False)
            Box.AutoSize = False
            Box.Dock = DockStyle.Fill
            Controls.Add(Box)
            AddHandler Box.TextChanged, Sub(s, e) If _settingText = 0 Then OnBoxTextChanged()
            AddHandler Box.KeyDown, AddressOf BoxKeyDown
            AddHandler Box.Enter, Sub(s, e)
                                      Editing = True
                                      ShowValue()
                                  End Sub
            AddHandler Box.Leave, Sub(s, e)
                                      Editing = False
                                      ShowValue()
                                  End Sub
            Size = New Size(100, 20)
        End Sub

        Friend Overridable Function CreateProperties() As TextEditProperties
            Return New TextEditProperties
        End Function

        Public ReadOnly Property Properties As TextEditProperties
            Get
                Return _props
            End Get
        End Property

        Public Overrides Property Text As String
            Get
                If Box Is Nothing Then Return ""
                Return Box.Text
            End Get
            Set(value As String)
                If Box IsNot Nothing Then Box.Text = If(value, "")
            End Set
        End Property

        Public Overridable Property EditValue As Object
            Get
                Return Box.Text
            End Get
            Set(value As Object)
                Text = If(value Is Nothing OrElse IsDBNull(value), "", value.ToString())
            End Set
        End Property

        Public Shadows Function Focus() As Boolean
            Return Box.Focus()
        End Function

        ''' <summary>Writes the box text without it counting as typing.</summary>
        Friend Sub SetBoxText(value As String)
            _settingText += 1
            Try
                Box.Text = value
            Finally
                _settingText -= 1
            End Try
        End Sub

        Friend Overridable Sub OnBoxTextChanged()
            OnTextChanged(EventArgs.Empty)
            OnEditValueChanged(EventArgs.Empty)
        End Sub

        Friend Overridable Sub OnEditValueChanged(e As EventArgs)
            If Not _props.IsLoading Then RaiseEvent EditValueChanged(Me, e)
        End Sub

        ''' <summary>Shows the value in the box as the editor formats it: on entering, on leaving and when Properties change.</summary>
        Friend Overridable Sub ShowValue()
        End Sub

        Private Sub BoxKeyDown(sender As Object, e As KeyEventArgs)
            OnKeyDown(e)
            If Not e.Handled Then OnEditorKey(e)
        End Sub

        ''' <summary>The editor's own handling of a key its KeyDown handlers did not mark Handled.</summary>
        Friend Overridable Sub OnEditorKey(e As KeyEventArgs)
        End Sub

        Friend Overridable Sub OnPropertiesChanged()
            Box.ReadOnly = _props.ReadOnly
            Box.MaxLength = If(_props.MaxLength > 0, _props.MaxLength, 32767)
            Box.CharacterCasing = _props.CharacterCasing
            ShowValue()
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            Looks.Apply(_props.Appearance, Me)
            Looks.Apply(_props.Appearance, Box, font:=False)
        End Sub

        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            Box.Focus()
        End Sub

        Protected Overrides Sub OnTabStopChanged(e As EventArgs)
            MyBase.OnTabStopChanged(e)
            Box.TabStop = TabStop
        End Sub
    End Class

    ''' <summary>A TextEdit with the buttons of Properties.Buttons on its right; clicking one raises ButtonClick.</summary>
    Public Class ButtonEdit
        Inherits TextEdit

        Private ReadOnly _shown As New List(Of EditorButton)
        Public Event ButtonClick As ButtonPressedEventHandler

        Friend Overrides Function CreateProperties() As TextEditProperties
            Return New ButtonEditProperties
        End Function

        Public Shadows ReadOnly Property Properties As ButtonEditProperties
            Get
                Return DirectCast(MyBase.Properties, ButtonEditProperties)
            End Get
        End Property

        Friend Overrides Sub OnPropertiesChanged()
            MyBase.OnPropertiesChanged()
            Dim wanted As List(Of EditorButton) = Properties.Buttons.Where(Function(b) b.Visible).ToList()
            If wanted.SequenceEqual(_shown) Then Return
            For Each c As Control In Controls.OfType(Of EditorButtonControl)().ToList()
                Controls.Remove(c)
                c.Dispose()
            Next
            _shown.Clear()
            _shown.AddRange(wanted)
            For i As Integer = wanted.Count - 1 To 0 Step -1
                Dim btn As EditorButton = wanted(i)
                Dim c As New EditorButtonControl(btn.Kind)
                AddHandler c.Click, Sub(s, e)
                                        Box.Focus()
                                        OnButtonClick(btn)
                                    End Sub
                Controls.Add(c)
            Next
        End Sub

        Friend Overridable Sub OnButtonClick(button As EditorButton)
            RaiseEvent ButtonClick(Me, New ButtonPressedEventArgs(button))
        End Sub
    End Class

    ''' <summary>The small button an editor shows for an EditorButton; it never takes the focus.</summary>
    Friend Class EditorButtonControl
        Inherits Button

        Private ReadOnly _kind As ButtonPredefines

        Public Sub New(kind As ButtonPredefines)
            _kind = kind
            SetStyle(ControlStyles.Selectable, False)
            TabStop = False
            Dock = DockStyle.Right
            Width = 18
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim cx As Integer = Width \ 2, cy As Integer = Height \ 2
            Using b As New SolidBrush(If(Enabled, Color.Black, Color.Gray))
                Select Case _kind
                    Case ButtonPredefines.Combo, ButtonPredefines.Down
                        e.Graphics.FillPolygon(b, {New Point(cx - 4, cy - 2), New Point(cx + 4, cy - 2), New Point(cx, cy + 3)})
                    Case ButtonPredefines.Delete
                        Using p As New Pen(b, 2)
                            e.Graphics.DrawLine(p, cx - 3, cy - 3, cx + 3, cy + 3)
                            e.Graphics.DrawLine(p, cx - 3, cy + 3, cx + 3, cy - 3)
                        End Using
                    Case Else
                        For k As Integer = -1 To 1
                            e.Graphics.FillRectangle(b, cx + k * 4 - 1, cy + 2, 2, 2)
                        Next
                End Select
            End Using
        End Sub
    End Class

    ''' <summary>A drop-down list: Properties.Items hold description/value pairs; no free text. EditValue is the
    ''' selected value, SelectedIndex the first item whose Value equals it (so a value set before the items
    ''' exist selects its item once they arrive).</summary>
    Public Class ImageComboBoxEdit
        Inherits ButtonEdit

        Private _value As Object
        Private _index As Integer = -1
        Public Event SelectedIndexChanged As EventHandler

        Public Sub New()
            Box.ReadOnly = True
            Box.BackColor = SystemColors.Window
            Box.Cursor = Cursors.Default
            AddHandler Box.MouseDown, Sub(s, e) If e.Button = MouseButtons.Left Then ShowDropDown()
        End Sub

        Friend Overrides Function CreateProperties() As TextEditProperties
            Return New ImageComboBoxProperties
        End Function

        Public Shadows ReadOnly Property Properties As ImageComboBoxProperties
            Get
                Return DirectCast(MyBase.Properties, ImageComboBoxProperties)
            End Get
        End Property

        Public Property SelectedIndex As Integer
            Get
                Dim items As ImageComboBoxItemCollection = Properties.Items
                If _index >= 0 AndAlso _index < items.Count AndAlso Object.Equals(items(_index).Value, _value) Then Return _index
                For i As Integer = 0 To items.Count - 1
                    If Object.Equals(items(i).Value, _value) Then Return i
                Next
                Return -1
            End Get
            Set(value As Integer)
                If value < -1 OrElse value >= Properties.Items.Count Then value = -1
                If value = SelectedIndex Then Return
                _index = value
                _value = If(value >= 0, Properties.Items(value).Value, Nothing)
                ShowText()
                OnSelectedIndexChanged(EventArgs.Empty)
            End Set
        End Property

        Public Overrides Property EditValue As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                Dim old As Integer = SelectedIndex
                _value = value
                _index = -1
                ShowText()
                If SelectedIndex <> old Then OnSelectedIndexChanged(EventArgs.Empty)
            End Set
        End Property

        ''' <summary>The selected item's description ("" when none).</summary>
        Public Overrides Property Text As String
            Get
                If Box Is Nothing Then Return ""
                Dim i As Integer = SelectedIndex
                Return If(i >= 0, Properties.Items(i).Description, "")
            End Get
            Set(value As String)
                Dim items As ImageComboBoxItemCollection = Properties.Items
                For i As Integer = 0 To items.Count - 1
                    If items(i).Description = value Then SelectedIndex = i : Return
                Next
                SelectedIndex = -1
            End Set
        End Property

        Friend Overridable Sub OnSelectedIndexChanged(e As EventArgs)
            If Not Properties.IsLoading Then RaiseEvent SelectedIndexChanged(Me, e)
        End Sub

        Private Sub ShowText()
            SetBoxText(Text)
        End Sub

        Friend Overrides Sub OnBoxTextChanged()
        End Sub

        Friend Overrides Sub OnPropertiesChanged()
            MyBase.OnPropertiesChanged()
            Box.ReadOnly = True
            Box.BackColor = If(Properties.ReadOnly, SystemColors.Control, SystemColors.Window)
            ShowText()
        End Sub

        Friend Overrides Sub OnButtonClick(button As EditorButton)
            ShowDropDown()
        End Sub

        Friend Overrides Sub OnEditorKey(e As KeyEventArgs)
            If Properties.ReadOnly Then Return
            If e.KeyCode = Keys.Down AndAlso e.Alt Then
                ShowDropDown()
            ElseIf e.KeyCode = Keys.Up AndAlso SelectedIndex > 0 Then
                SelectedIndex -= 1
            ElseIf e.KeyCode = Keys.Down AndAlso SelectedIndex < Properties.Items.Count - 1 Then
                SelectedIndex += 1
            Else
                Return
            End If
            e.Handled = True
        End Sub

        Private Sub ShowDropDown()
            If Properties.ReadOnly OrElse Properties.Items.Count = 0 Then Return
            Dim menu As New ContextMenuStrip With {.ShowImageMargin = False, .ShowCheckMargin = True, .MinimumSize = New Size(Width, 0)}
            Dim current As Integer = SelectedIndex
            For i As Integer = 0 To Properties.Items.Count - 1
                Dim k As Integer = i
                Dim mi As New ToolStripMenuItem(Properties.Items(i).Description) With {.Checked = (i = current)}
                AddHandler mi.Click, Sub(s, e) SelectedIndex = k
                menu.Items.Add(mi)
            Next
            AddHandler menu.Closed, Sub(s, e) BeginInvoke(New Action(AddressOf menu.Dispose))
            Box.Focus()
            menu.Show(Me, New Point(0, Height))
        End Sub
    End Class

    ''' <summary>A date editor showing and parsing Properties.Mask.EditMask / DisplayFormat (dd/MM/yyyy here)
    ''' whatever the culture; empty means EditValue Nothing and DateTime = DateTime.MinValue.</summary>
    Public Class DateEdit
        Inherits ButtonEdit

        Private _value As Object
        Private _showingNull As Boolean

        Friend Overrides Function CreateProperties() As TextEditProperties
            Return New DateEditProperties
        End Function

        Public Shadows ReadOnly Property Properties As DateEditProperties
            Get
                Return DirectCast(MyBase.Properties, DateEditProperties)
            End Get
        End Property

        Public Property DateTime As Date
            Get
                Return If(_value Is Nothing, Date.MinValue, CDate(_value))
            End Get
            Set(value As Date)
                SetValue(value, True)
            End Set
        End Property

        Public Overrides Property EditValue As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                If value Is Nothing OrElse IsDBNull(value) OrElse TypeOf value Is String AndAlso CStr(value).Trim() = "" Then
                    SetValue(Nothing, True)
                ElseIf TypeOf value Is Date Then
                    SetValue(value, True)
                Else
                    SetValue(ParseDate(value.ToString()), True)
                End If
            End Set
        End Property

        ''' <summary>The shown date text ("" when empty); setting "" clears the editor.</summary>
        Public Overrides Property Text As String
            Get
                If Box Is Nothing OrElse _showingNull Then Return ""
                Return Box.Text
            End Get
            Set(value As String)
                If Box IsNot Nothing Then EditValue = value
            End Set
        End Property

        Private Function Pattern(editing As Boolean) As String
            Dim p As DateEditProperties = Properties
            Dim first As String = If(editing, p.EditFormat.FormatString, p.DisplayFormat.FormatString)
            For Each s As String In {first, p.Mask.EditMask, p.DisplayFormat.FormatString, p.EditFormat.FormatString}
                If Not String.IsNullOrEmpty(s) Then Return s
            Next
            Return CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern
        End Function

        Private Function ParseDate(s As String) As Object
            Dim d As Date
            Dim patterns As String() = {Pattern(True), Pattern(False), "d/M/yyyy", "ddMMyyyy", "d-M-yyyy", "d.M.yyyy"}
            If Date.TryParseExact(s.Trim(), patterns, CultureInfo.InvariantCulture, DateTimeStyles.None, d) Then Return d
            Return Nothing
        End Function

        Private Sub SetValue(value As Object, rewrite As Boolean)
            Dim changed As Boolean = Not Object.Equals(value, _value)
            _value = value
            If rewrite Then ShowValue()
            If changed Then OnEditValueChanged(EventArgs.Empty)
        End Sub

        Friend Overrides Sub ShowValue()
            _showingNull = _value Is Nothing AndAlso Not Editing AndAlso Properties.NullText <> ""
            Box.ForeColor = If(_showingNull, SystemColors.GrayText, SystemColors.WindowText)
            If _showingNull Then
                SetBoxText(Properties.NullText)
            ElseIf _value Is Nothing Then
                SetBoxText("")
            Else
                SetBoxText(CDate(_value).ToString(Pattern(Editing), CultureInfo.InvariantCulture))
            End If
        End Sub

        Friend Overrides Sub OnBoxTextChanged()
            If _showingNull Then Return
            Dim s As String = Box.Text.Trim()
            If s = "" Then
                SetValue(Nothing, False)
            Else
                Dim d As Object = ParseDate(s)
                If d IsNot Nothing Then SetValue(d, False)
            End If
        End Sub

        Friend Overrides Sub OnButtonClick(button As EditorButton)
            ShowCalendar()
        End Sub

        Friend Overrides Sub OnEditorKey(e As KeyEventArgs)
            If Properties.ReadOnly Then Return
            Dim closeUp As Keys = If(Properties.CloseUpKey Is Nothing, Keys.None, Properties.CloseUpKey.Key)
            If e.KeyCode = Keys.Down AndAlso e.Alt OrElse e.KeyCode = closeUp AndAlso closeUp <> Keys.None Then
                ShowCalendar()
            ElseIf e.KeyCode = Keys.Up OrElse e.KeyCode = Keys.Down Then
                Dim d As Date = If(_value Is Nothing, Date.Today, CDate(_value))
                SetValue(d.AddDays(If(e.KeyCode = Keys.Up, 1, -1)), True)
            Else
                Return
            End If
            e.Handled = True
        End Sub

        Private Sub ShowCalendar()
            If Properties.ReadOnly Then Return
            Dim cal As New MonthCalendar With {.MaxSelectionCount = 1}
            If _value IsNot Nothing Then cal.SetDate(CDate(_value))
            Dim host As New ToolStripControlHost(cal) With {.Margin = Padding.Empty, .Padding = Padding.Empty}
            Dim drop As New ToolStripDropDown With {.Padding = Padding.Empty}
            drop.Items.Add(host)
            AddHandler cal.DateSelected, Sub(s, e)
                                             SetValue(e.Start.Date, True)
                                             drop.Close()
                                         End Sub
            AddHandler drop.Closed, Sub(s, e) BeginInvoke(New Action(AddressOf drop.Dispose))
            Box.Focus()
            drop.Show(Me, New Point(0, Height))
        End Sub
    End Class

    ''' <summary>A numeric editor: Value is an unbounded Decimal, shown with Properties.DisplayFormat while
    ''' not focused and plain while typing; Up/Down step it by 1.</summary>
    Public Class SpinEdit
        Inherits TextEdit

        Private _value As Decimal

        Public Sub New()
            Box.TextAlign = HorizontalAlignment.Right
            AddHandler Box.KeyPress, AddressOf BoxKeyPress
            ShowValue()
        End Sub

        Friend Overrides Function CreateProperties() As TextEditProperties
            Return New SpinEditProperties
        End Function

        Public Shadows ReadOnly Property Properties As SpinEditProperties
            Get
                Return DirectCast(MyBase.Properties, SpinEditProperties)
            End Get
        End Property

        Public Property Value As Decimal
            Get
                Return _value
            End Get
            Set(value As Decimal)
                SetValue(value, True)
            End Set
        End Property

        Public Overrides Property EditValue As Object
            Get
                Return _value
            End Get
            Set(value As Object)
                If value Is Nothing OrElse IsDBNull(value) OrElse TypeOf value Is String AndAlso CStr(value).Trim() = "" Then
                    SetValue(0D, True)
                Else
                    SetValue(CDec(value), True)
                End If
            End Set
        End Property

        Private Sub SetValue(value As Decimal, rewrite As Boolean)
            Dim changed As Boolean = value <> _value
            _value = value
            If rewrite Then ShowValue()
            If changed Then OnEditValueChanged(EventArgs.Empty)
        End Sub

        Friend Overrides Sub ShowValue()
            If Editing OrElse Properties.DisplayFormat.FormatString = "" Then
                SetBoxText(_value.ToString(CultureInfo.CurrentCulture))
            Else
                SetBoxText(Properties.DisplayFormat.GetDisplayText(_value))
            End If
        End Sub

        Friend Overrides Sub OnBoxTextChanged()
            Dim s As String = Box.Text.Trim()
            Dim d As Decimal
            If s = "" Then
                SetValue(0D, False)
            ElseIf Decimal.TryParse(s, NumberStyles.Number, CultureInfo.CurrentCulture, d) Then
                SetValue(d, False)
            End If
        End Sub

        Private Sub BoxKeyPress(sender As Object, e As KeyPressEventArgs)
            Dim nf As NumberFormatInfo = CultureInfo.CurrentCulture.NumberFormat
            If Char.IsControl(e.KeyChar) OrElse Char.IsDigit(e.KeyChar) OrElse e.KeyChar = "-"c Then Return
            If nf.NumberDecimalSeparator.Contains(e.KeyChar) OrElse nf.NumberGroupSeparator.Contains(e.KeyChar) Then Return
            e.Handled = True
        End Sub

        Friend Overrides Sub OnEditorKey(e As KeyEventArgs)
            If Properties.ReadOnly OrElse (e.KeyCode <> Keys.Up AndAlso e.KeyCode <> Keys.Down) Then Return
            SetValue(_value + If(e.KeyCode = Keys.Up, 1D, -1D), True)
            e.Handled = True
        End Sub
    End Class
End Namespace
