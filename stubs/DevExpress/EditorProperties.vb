' Stand-in for DevExpress (not the real library): the Properties objects of the editors, combo items, masks
' and the small argument/enum types of DevExpress.XtraEditors.Controls.
Imports System.Collections.ObjectModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors
    ''' <summary>Base of every editor's Properties: its looks, and the BeginInit/EndInit bracket during which
    ''' the editor raises no events. Any change is reported to the editor through Changed.</summary>
    Public Class EditorProperties
        Implements ISupportInitialize

        Private _initCount As Integer
        Friend Event Changed As EventHandler

        Public ReadOnly Property Appearance As New AppearanceObject

        Friend ReadOnly Property IsLoading As Boolean
            Get
                Return _initCount > 0
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initCount += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _initCount > 0 Then _initCount -= 1
            If _initCount = 0 Then OnChanged()
        End Sub

        Friend Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Friend Sub SetField(Of T)(ByRef field As T, value As T)
            If Object.Equals(field, value) Then Return
            field = value
            OnChanged()
        End Sub
    End Class

    Public Class TextEditProperties
        Inherits EditorProperties
        Private _readOnly As Boolean
        Private _maxLength As Integer
        Private _casing As CharacterCasing = CharacterCasing.Normal

        Public Property [ReadOnly] As Boolean
            Get
                Return _readOnly
            End Get
            Set(value As Boolean)
                SetField(_readOnly, value)
            End Set
        End Property

        ''' <summary>0 = no limit.</summary>
        Public Property MaxLength As Integer
            Get
                Return _maxLength
            End Get
            Set(value As Integer)
                SetField(_maxLength, value)
            End Set
        End Property

        Public Property CharacterCasing As CharacterCasing
            Get
                Return _casing
            End Get
            Set(value As CharacterCasing)
                SetField(_casing, value)
            End Set
        End Property
    End Class

    Public Class ButtonEditProperties
        Inherits TextEditProperties
        Public ReadOnly Property Buttons As New EditorButtonCollection

        Public Sub New()
            AddHandler Buttons.CollectionChanged, Sub(s, e) OnChanged()
        End Sub
    End Class

    Public Class ImageComboBoxProperties
        Inherits ButtonEditProperties
        Public ReadOnly Property Items As New ImageComboBoxItemCollection
        Public Property DropDownRows As Integer = 7

        Public Sub New()
            AddHandler Items.CollectionChanged, Sub(s, e) OnChanged()
        End Sub
    End Class

    Public Class DateEditProperties
        Inherits ButtonEditProperties
        Public ReadOnly Property CalendarTimeProperties As New CalendarTimeProperties
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property EditFormat As New FormatInfo
        Public ReadOnly Property Mask As New Global.DevExpress.XtraEditors.Mask.MaskProperties
        ''' <summary>Key that opens the calendar.</summary>
        Public Property CloseUpKey As KeyShortcut
        ''' <summary>Shown while the editor is empty and not focused.</summary>
        Public Property NullText As String = ""
    End Class

    ''' <summary>The time part of the calendar drop-down (not shown by this stand-in).</summary>
    Public Class CalendarTimeProperties
        Implements ISupportInitialize
        Public ReadOnly Property Buttons As New EditorButtonCollection
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class SpinEditProperties
        Inherits TextEditProperties
        ''' <summary>Format of the value while the editor is not focused.</summary>
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public Property EditValueChangedFiringMode As EditValueChangedFiringMode
        Public Property NullText As String = ""
    End Class

    Public Class CheckEditProperties
        Inherits EditorProperties
        Private _caption As String = ""

        ''' <summary>The text shown beside the box.</summary>
        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                SetField(_caption, value)
            End Set
        End Property
    End Class

    Public Class PictureEditProperties
        Inherits EditorProperties
        Public Property AllowFocused As Boolean = True
        Public Property BorderStyle As BorderStyles
        Public Property NullText As String = ""
        Public Property ShowMenu As Boolean = True
        Public Property ZoomAccelerationFactor As Double = 1
    End Class

    Public Class HyperLinkEditProperties
        Inherits EditorProperties
        Public Property AllowFocused As Boolean = True
        Public Property BorderStyle As BorderStyles
        Public Property ButtonsStyle As BorderStyles
    End Class

    Public Class ProgressBarProperties
        Inherits EditorProperties
        Private _minimum As Integer
        Private _maximum As Integer = 100
        Private _percentView As Boolean

        Public Property Minimum As Integer
            Get
                Return _minimum
            End Get
            Set(value As Integer)
                SetField(_minimum, value)
            End Set
        End Property

        Public Property Maximum As Integer
            Get
                Return _maximum
            End Get
            Set(value As Integer)
                SetField(_maximum, value)
            End Set
        End Property

        ''' <summary>Amount PerformStep adds to the position.</summary>
        Public Property [Step] As Integer = 10

        ''' <summary>Show the position as a percentage on the bar.</summary>
        Public Property PercentView As Boolean
            Get
                Return _percentView
            End Get
            Set(value As Boolean)
                SetField(_percentView, value)
            End Set
        End Property
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Controls
    Public Enum EditValueChangedFiringMode
        [Default]
        Buffered
    End Enum

    Public Class ImageComboBoxItem
        Public Property Description As String
        Public Property Value As Object
        Public Property ImageIndex As Integer

        Public Sub New(description As String, value As Object, imageIndex As Integer)
            Me.Description = description
            Me.Value = value
            Me.ImageIndex = imageIndex
        End Sub

        Public Overrides Function ToString() As String
            Return Description
        End Function
    End Class

    Public Class ImageComboBoxItemCollection
        Inherits Collection(Of ImageComboBoxItem)

        Friend Event CollectionChanged As EventHandler

        Public Overloads Function Add(description As String, value As Object, imageIndex As Integer) As Integer
            Add(New ImageComboBoxItem(description, value, imageIndex))
            Return Count - 1
        End Function

        Public Sub AddRange(newItems As ImageComboBoxItem())
            For Each it As ImageComboBoxItem In newItems
                Items.Add(it)
            Next
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As ImageComboBoxItem)
            MyBase.InsertItem(index, item)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class OpenLinkEventArgs
        Inherits EventArgs
        ''' <summary>The link text being opened.</summary>
        Public ReadOnly Property EditValue As Object
        Public Sub New(editValue As Object)
            Me.EditValue = editValue
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraEditors.Mask
    Public Enum AutoCompleteType
        [Default]
        Strong
    End Enum

    ''' <summary>EditMask is the date pattern a DateEdit shows and parses; the rest is accepted and ignored.</summary>
    Public Class MaskProperties
        Public Property EditMask As String = ""
        Public Property AutoComplete As AutoCompleteType
        Public Property BeepOnError As Boolean
        Public Property UseMaskAsDisplayFormat As Boolean
    End Class
End Namespace
