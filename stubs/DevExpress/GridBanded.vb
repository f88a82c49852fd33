' Stand-in for DevExpress (not the real library): the banded grid view. Columns are shown band by band
' (bands in VisibleIndex order, columns in band order) under a strip of band captions.

Imports System.Linq
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Namespace DevExpress.XtraGrid.Views.BandedGrid

    Public Class BandedGridColumn
        Inherits GridColumn
    End Class

    Public Class GridBandColumnCollection
        Inherits DevExpress.Utils.RangeCollection(Of BandedGridColumn)
    End Class

    ''' <summary>A captioned group of columns; VisibleIndex -1 hides the band and its columns.</summary>
    Public Class GridBand
        Inherits Component
        Private _caption As String = "", _visibleIndex As Integer
        Friend View As AdvBandedGridView

        Public Property Name As String = ""
        Public Property Width As Integer
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        Public ReadOnly Property Columns As New GridBandColumnCollection With {.Changed = AddressOf Changed}

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "") : Changed()
            End Set
        End Property

        Public Property VisibleIndex As Integer
            Get
                Return _visibleIndex
            End Get
            Set(value As Integer)
                _visibleIndex = value : Changed()
            End Set
        End Property

        Private Sub Changed()
            If View IsNot Nothing Then View.OnColumnsChanged()
        End Sub
    End Class

    Public Class GridBandCollection
        Inherits System.Collections.ObjectModel.Collection(Of GridBand)
        Private ReadOnly _view As AdvBandedGridView

        Friend Sub New(view As AdvBandedGridView)
            _view = view
        End Sub

        Public Sub AddRange(bands As GridBand())
            For Each b As GridBand In bands
                Add(b)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As GridBand)
            MyBase.InsertItem(index, item)
            item.View = _view
            _view.OnColumnsChanged()
        End Sub
    End Class

    Public Class AdvBandedGridView
        Inherits GridView

        Public ReadOnly Property Bands As GridBandCollection
        Public Property BandPanelRowHeight As Integer
        Public Property ColumnPanelRowHeight As Integer
        Public Property RowHeight As Integer

        Public Sub New()
            Bands = New GridBandCollection(Me)
        End Sub

        Private Function VisibleBands() As List(Of GridBand)
            Return Bands.Where(Function(b) b.VisibleIndex >= 0).Select(Function(b, i) New With {b, i}) _
                .OrderBy(Function(x) x.b.VisibleIndex).ThenBy(Function(x) x.i).Select(Function(x) x.b).ToList()
        End Function

        Protected Overrides Function OrderedColumns() As List(Of GridColumn)
            Return VisibleBands().SelectMany(Function(b) b.Columns.Where(Function(c) c.Visible AndAlso Columns.Contains(c)).Cast(Of GridColumn)()).ToList()
        End Function

        Protected Overrides ReadOnly Property HasBands As Boolean
            Get
                Return True
            End Get
        End Property

        Friend Overrides Sub ApplyLook(g As GridCanvas)
            MyBase.ApplyLook(g)
            If RowHeight > 0 Then g.RowTemplate.Height = RowHeight
            If ColumnPanelRowHeight > 0 Then g.ColumnHeadersHeight = ColumnPanelRowHeight
            If BandPanelRowHeight > 0 Then GridControl.BandPanel.Height = BandPanelRowHeight
        End Sub

        ''' <summary>Each visible band's caption over the columns it shows.</summary>
        Protected Overrides Sub Bands_Paint(sender As Object, e As PaintEventArgs)
            If GridControl.MainView IsNot Me Then Return
            Dim panel As Control = DirectCast(sender, Control)
            Dim c As Integer = 0
            For Each b As GridBand In VisibleBands()
                Dim first As Integer = c
                While c < VisibleCols.Count AndAlso b.Columns.Contains(TryCast(VisibleCols(c), BandedGridColumn))
                    c += 1
                End While
                If c = first OrElse c > GridControl.Canvas.ColumnCount Then Continue For
                Dim x As Integer = ColumnLeft(first)
                Dim rc As New Rectangle(x, 0, ColumnLeft(c) - x - 1, panel.Height - 1)
                Dim back As Color = If(b.AppearanceHeader.Options.UseBackColor, b.AppearanceHeader.BackColor, SystemColors.Control)
                Using br As New SolidBrush(back)
                    e.Graphics.FillRectangle(br, rc)
                End Using
                e.Graphics.DrawRectangle(SystemPens.ControlDark, rc)
                Dim f As Font = If(b.AppearanceHeader.Options.UseFont AndAlso b.AppearanceHeader.Font IsNot Nothing, b.AppearanceHeader.Font, panel.Font)
                TextRenderer.DrawText(e.Graphics, b.Caption, f, rc, SystemColors.ControlText, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
            Next
        End Sub
    End Class
End Namespace
