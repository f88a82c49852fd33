' Stand-in for DevExpress (not the real library): the grid control. It hosts a DataGridView (the
' canvas) plus a caption, a band header strip and a summary footer; its MainView fills them.

Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base

Namespace DevExpress.XtraGrid

    Public Class GridControl
        Inherits Control
        Implements ISupportInitialize

        Private _mainView As BaseView, _dataSource As Object, _init As Integer
        Friend ReadOnly Canvas As New GridCanvas
        Friend ReadOnly CaptionLabel As New Label With {.Dock = DockStyle.Top, .Height = 22, .Visible = False, .BackColor = SystemColors.ControlLight}
        Friend ReadOnly BandPanel As New GridStrip With {.Dock = DockStyle.Top, .Height = 24, .Visible = False}
        Friend ReadOnly FooterPanel As New GridStrip With {.Dock = DockStyle.Bottom, .Height = 22, .Visible = False}

        Public ReadOnly Property ViewCollection As New ViewCollection
        Public ReadOnly Property RepositoryItems As New RepositoryItemCollection
        Public ReadOnly Property EmbeddedNavigator As New GridNavigator

        Public Sub New()
            Size = New Size(400, 200)
            Controls.Add(Canvas)
            Controls.Add(BandPanel)
            Controls.Add(FooterPanel)
            Controls.Add(CaptionLabel)
        End Sub

        Public Property MainView As BaseView
            Get
                Return _mainView
            End Get
            Set(value As BaseView)
                _mainView = value
                If value Is Nothing Then Return
                If value.GridControl IsNot Me Then value.GridControl = Me
                If _init = 0 Then value.OnDataSourceChanged()
            End Set
        End Property

        ''' <summary>The grid shows a DataTable or DataView; each assignment rebinds the main view.</summary>
        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                If _init = 0 AndAlso _mainView IsNot Nothing Then _mainView.OnDataSourceChanged()
            End Set
        End Property

        Public ReadOnly Property FocusedView As BaseView
            Get
                Return _mainView
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _init += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _init > 0 Then _init -= 1
            If _init = 0 AndAlso _mainView IsNot Nothing Then _mainView.OnDataSourceChanged()
        End Sub

        ''' <summary>Focusing the grid focuses its rows.</summary>
        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            Canvas.Focus()
        End Sub

        Protected Overrides Sub OnLeave(e As EventArgs)
            If _mainView IsNot Nothing Then _mainView.PostEdits()
            MyBase.OnLeave(e)
        End Sub
    End Class

    Public Class ViewCollection
        Inherits DevExpress.Utils.RangeCollection(Of BaseView)
    End Class

    ''' <summary>Looks only.</summary>
    Public Class GridNavigator
        Public Property Margin As Padding
    End Class

    ''' <summary>The DataGridView the views draw into; a view can take keys first through KeyHandler.</summary>
    Friend Class GridCanvas
        Inherits DataGridView
        Friend KeyHandler As Func(Of Keys, Boolean)

        Public Sub New()
            Dock = DockStyle.Fill
            DoubleBuffered = True
            VirtualMode = False
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            AllowUserToResizeRows = False
            AllowUserToOrderColumns = False
            MultiSelect = False
            SelectionMode = DataGridViewSelectionMode.FullRowSelect
            EditMode = DataGridViewEditMode.EditOnKeystrokeOrF2
            BackgroundColor = SystemColors.Window
            ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        End Sub

        Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
            If KeyHandler IsNot Nothing AndAlso KeyHandler(keyData) Then Return True
            Return MyBase.ProcessDialogKey(keyData)
        End Function

        Protected Overrides Function ProcessDataGridViewKey(e As KeyEventArgs) As Boolean
            If KeyHandler IsNot Nothing AndAlso KeyHandler(e.KeyData) Then Return True
            Return MyBase.ProcessDataGridViewKey(e)
        End Function
    End Class

    ''' <summary>A double-buffered strip (footer, band headers) painted by the view.</summary>
    Friend Class GridStrip
        Inherits Panel
        Public Sub New()
            DoubleBuffered = True
            BackColor = SystemColors.Control
        End Sub
    End Class
End Namespace
