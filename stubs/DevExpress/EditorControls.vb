' Stand-in for DevExpress (not the real library): XtraForm, LabelControl, SimpleButton, PanelControl, GroupControl,
' CheckEdit, PictureEdit, HyperLinkEdit and ProgressBarControl, each built on the matching WinForms control.
Imports DevExpress.LookAndFeel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace DevExpress.XtraEditors
    Public Enum ImageLocation
        [Default]
        TopCenter
        MiddleLeft
        MiddleCenter
        MiddleRight
    End Enum

    Public Enum LabelAutoSizeMode
        [Default]
        None
    End Enum

    Public Enum LineLocation
        [Default]
        Bottom
    End Enum

    Public Enum LabelLineOrientation
        [Default]
        Vertical
    End Enum

    ''' <summary>Maps the Font/ForeColor/BackColor of an AppearanceObject onto a control, where its Options say so.</summary>
    Friend Module Looks
        Sub Apply(a As AppearanceObject, c As Control, Optional font As Boolean = True)
            If font AndAlso a.Options.UseFont AndAlso a.Font IsNot Nothing Then c.Font = a.Font
            If a.Options.UseForeColor AndAlso Not a.ForeColor.IsEmpty Then c.ForeColor = a.ForeColor
            If a.Options.UseBackColor AndAlso Not a.BackColor.IsEmpty Then
                Try
                    c.BackColor = a.BackColor
                Catch ex As ArgumentException ' control without transparent background support
                End Try
            End If
        End Sub
    End Module

    Public Class XtraForm
        Inherits Form
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel

        Protected Overrides Sub OnLoad(e As EventArgs)
            Looks.Apply(Appearance, Me)
            MyBase.OnLoad(e)
        End Sub
    End Class

    ''' <summary>A label that sizes itself to its text unless AutoSizeMode = None.</summary>
    Public Class LabelControl
        Inherits Label
        Private _autoSizeMode As LabelAutoSizeMode

        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public Property LineVisible As Boolean
        Public Property LineLocation As LineLocation
        Public Property LineOrientation As LabelLineOrientation

        Public Sub New()
            AutoSize = True
        End Sub

        Public Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return _autoSizeMode
            End Get
            Set(value As LabelAutoSizeMode)
                _autoSizeMode = value
                AutoSize = value <> LabelAutoSizeMode.None
            End Set
        End Property

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            Looks.Apply(Appearance, Me)
        End Sub
    End Class

    Public Class SimpleButtonImageOptions
        Friend Event Changed As EventHandler
        Private _image As Image
        Private _location As ImageLocation

        Public Property Image As Image
            Get
                Return _image
            End Get
            Set(value As Image)
                _image = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Location As ImageLocation
            Get
                Return _location
            End Get
            Set(value As ImageLocation)
                _location = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
    End Class

    ''' <summary>A Button; AllowFocus = False keeps it from taking the focus; PerformClick raises Click when enabled.</summary>
    Public Class SimpleButton
        Inherits Button
        Private _allowFocus As Boolean = True

        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public ReadOnly Property ImageOptions As New SimpleButtonImageOptions
        Public Property ButtonStyle As BorderStyles

        Public Sub New()
            AddHandler ImageOptions.Changed, Sub(s, e) ShowImage()
        End Sub

        Public Property AllowFocus As Boolean
            Get
                Return _allowFocus
            End Get
            Set(value As Boolean)
                _allowFocus = value
                SetStyle(ControlStyles.Selectable, value)
            End Set
        End Property

        Public Shadows Sub PerformClick()
            If Enabled Then OnClick(EventArgs.Empty)
        End Sub

        Private Sub ShowImage()
            Image = ImageOptions.Image
            Select Case ImageOptions.Location
                Case ImageLocation.TopCenter
                    ImageAlign = ContentAlignment.TopCenter : TextImageRelation = TextImageRelation.ImageAboveText
                Case ImageLocation.MiddleCenter
                    ImageAlign = ContentAlignment.MiddleCenter : TextImageRelation = TextImageRelation.Overlay
                Case ImageLocation.MiddleRight
                    ImageAlign = ContentAlignment.MiddleRight : TextImageRelation = TextImageRelation.TextBeforeImage
                Case Else
                    ImageAlign = ContentAlignment.MiddleLeft : TextImageRelation = TextImageRelation.ImageBeforeText
            End Select
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            Looks.Apply(Appearance, Me)
        End Sub
    End Class

    ''' <summary>A Panel; BorderStyles.NoBorder removes the border.</summary>
    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize
        Private _borderStyle As BorderStyles

        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New UserLookAndFeel
        Public Property ContentImageAlignment As ContentAlignment

        Public Sub New()
            MyBase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        End Sub

        Public Shadows Property BorderStyle As BorderStyles
            Get
                Return _borderStyle
            End Get
            Set(value As BorderStyles)
                _borderStyle = value
                MyBase.BorderStyle = If(value = BorderStyles.NoBorder, System.Windows.Forms.BorderStyle.None, System.Windows.Forms.BorderStyle.FixedSingle)
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            Looks.Apply(Appearance, Me)
        End Sub
    End Class

    ''' <summary>A captioned container (Text is the caption).</summary>
    Public Class GroupControl
        Inherits GroupBox
        Implements ISupportInitialize

        Public ReadOnly Property AppearanceCaption As New AppearanceObject

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A CheckBox whose text is Properties.Caption; CheckedChanged is not raised inside BeginInit/EndInit.</summary>
    Public Class CheckEdit
        Inherits CheckBox
        Public ReadOnly Property Properties As New CheckEditProperties

        Public Sub New()
            AddHandler Properties.Changed, Sub(s, e) Text = Properties.Caption
        End Sub

        Protected Overrides Sub OnCheckedChanged(e As EventArgs)
            If Not Properties.IsLoading Then MyBase.OnCheckedChanged(e)
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            Looks.Apply(Properties.Appearance, Me)
        End Sub
    End Class

    ''' <summary>A PictureBox whose EditValue is the Image (may be Nothing).</summary>
    Public Class PictureEdit
        Inherits PictureBox
        Public ReadOnly Property Properties As New PictureEditProperties
        Public Event EditValueChanged As EventHandler

        Public Sub New()
            SizeMode = PictureBoxSizeMode.Zoom
        End Sub

        Public Property EditValue As Object
            Get
                Return Image
            End Get
            Set(value As Object)
                Dim img As Image = TryCast(value, Image)
                If img Is Image Then Return
                Image = img
                If Not Properties.IsLoading Then RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            Looks.Apply(Properties.Appearance, Me)
            MyBase.BorderStyle = If(Properties.BorderStyle = BorderStyles.NoBorder, System.Windows.Forms.BorderStyle.None, System.Windows.Forms.BorderStyle.FixedSingle)
        End Sub
    End Class

    ''' <summary>Shows EditValue as a link; clicking it raises OpenLink.</summary>
    Public Class HyperLinkEdit
        Inherits LinkLabel
        Public ReadOnly Property Properties As New HyperLinkEditProperties
        Public Event OpenLink(sender As Object, e As OpenLinkEventArgs)

        Public Property EditValue As Object
            Get
                Return Text
            End Get
            Set(value As Object)
                Text = If(value Is Nothing, "", value.ToString())
            End Set
        End Property

        Protected Overrides Sub OnLinkClicked(e As LinkLabelLinkClickedEventArgs)
            MyBase.OnLinkClicked(e)
            RaiseEvent OpenLink(Me, New OpenLinkEventArgs(EditValue))
        End Sub

        Protected Overrides Sub OnCreateControl()
            MyBase.OnCreateControl()
            Looks.Apply(Properties.Appearance, Me)
            Select Case Properties.Appearance.TextOptions.HAlignment
                Case HorzAlignment.Far : TextAlign = ContentAlignment.MiddleRight
                Case HorzAlignment.Center : TextAlign = ContentAlignment.MiddleCenter
                Case Else : TextAlign = ContentAlignment.MiddleLeft
            End Select
        End Sub
    End Class

    ''' <summary>A drawn progress bar: PerformStep adds Properties.Step to the position (clamped to
    ''' Minimum..Maximum); PercentView writes the percentage on it.</summary>
    Public Class ProgressBarControl
        Inherits Control
        Public ReadOnly Property Properties As New ProgressBarProperties
        Private _position As Integer

        Public Sub New()
            SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            AddHandler Properties.Changed, Sub(s, e) SetPosition(_position)
            Size = New Size(200, 18)
        End Sub

        Public Sub PerformStep()
            SetPosition(_position + Properties.Step)
        End Sub

        Public Property Position As Integer
            Get
                Return _position
            End Get
            Set(value As Integer)
                SetPosition(value)
            End Set
        End Property

        Private Sub SetPosition(value As Integer)
            _position = Math.Max(Properties.Minimum, Math.Min(Properties.Maximum, value))
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            Dim range As Integer = Math.Max(1, Properties.Maximum - Properties.Minimum)
            Dim frac As Double = (_position - Properties.Minimum) / range
            Dim r As Rectangle = ClientRectangle
            e.Graphics.Clear(SystemColors.Window)
            e.Graphics.FillRectangle(SystemBrushes.Highlight, 1, 1, CInt((r.Width - 2) * frac), r.Height - 2)
            e.Graphics.DrawRectangle(SystemPens.ControlDark, 0, 0, r.Width - 1, r.Height - 1)
            If Properties.PercentView Then
                TextRenderer.DrawText(e.Graphics, CInt(frac * 100) & "%", Font, r, SystemColors.ControlText,
                                      TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            End If
        End Sub
    End Class
End Namespace
