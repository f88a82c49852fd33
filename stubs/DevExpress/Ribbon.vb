' Stand-in for DevExpress (not the real library): a plain ribbon for the main window - a tab per page, in it a
' captioned box per visible group holding a button per visible item; the display follows later changes of
' RibbonPageGroup.Visible and BarItem.Visibility/Caption.
Imports System.Linq
Imports System.Collections.ObjectModel

Namespace DevExpress.XtraBars.Ribbon
    ''' <summary>A collection that reports additions, removals and changes of its parts through Changed.</summary>
    Public Class RibbonPartCollection(Of T)
        Inherits Collection(Of T)
        Friend Event Changed As EventHandler
        Private ReadOnly _hook As Action(Of T, EventHandler)

        Friend Sub New(hook As Action(Of T, EventHandler))
            _hook = hook
        End Sub

        Private Sub Notify(sender As Object, e As EventArgs)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            _hook(item, AddressOf Notify)
            Notify(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            Notify(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Notify(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class RibbonPageGroup
        Private _text As String = ""
        Private _visible As Boolean = True
        Friend Event Changed As EventHandler

        Public Property Name As String = ""
        Public ReadOnly Property ItemLinks As New RibbonPartCollection(Of BarItem)(Sub(i, h) AddHandler i.Changed, h)

        Public Sub New()
            AddHandler ItemLinks.Changed, AddressOf OnChanged
        End Sub

        Private Sub OnChanged(sender As Object, e As EventArgs)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = If(value, "")
                OnChanged(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                If value = _visible Then Return
                _visible = value
                OnChanged(Me, EventArgs.Empty)
            End Set
        End Property
    End Class

    Public Class RibbonPage
        Private _text As String = ""
        Friend Event Changed As EventHandler

        Public Property Name As String = ""
        Public ReadOnly Property Groups As New RibbonPartCollection(Of RibbonPageGroup)(Sub(g, h) AddHandler g.Changed, h)

        Public Sub New()
            AddHandler Groups.Changed, Sub(s, e) RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(value As String)
                _text = If(value, "")
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property
    End Class

    ''' <summary>Docks at the top of its form; rebuilt whenever a page, group or item changes (not inside BeginInit/EndInit).</summary>
    Public Class RibbonControl
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly _tabs As New RibbonTabs With {.Dock = DockStyle.Fill, .TabStop = False}
        Private _initCount As Integer

        Public ReadOnly Property Pages As New RibbonPartCollection(Of RibbonPage)(Sub(p, h) AddHandler p.Changed, h)

        Public Sub New()
            Dock = DockStyle.Top
            Height = 112
            Controls.Add(_tabs)
            AddHandler Pages.Changed, Sub(s, e) Rebuild()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            _initCount += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If _initCount > 0 Then _initCount -= 1
            Rebuild()
        End Sub

        Private Sub Rebuild()
            If _initCount > 0 Then Return
            Dim selected As Integer = _tabs.SelectedIndex
            Dim form As ContainerControl = FindForm()
            Dim focused As Control = If(form Is Nothing, Nothing, form.ActiveControl)
            Dim tallest As Integer = 60
            _tabs.SuspendLayout()
            For Each old As TabPage In _tabs.TabPages.Cast(Of TabPage)().ToList()
                _tabs.TabPages.Remove(old)
                old.Dispose()
            Next
            For Each page As RibbonPage In Pages
                Dim tab As New TabPage(page.Text)
                Dim row As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .WrapContents = False, .AutoScroll = True}
                For Each group As RibbonPageGroup In page.Groups
                    Dim box As GroupBox = BuildGroup(group)
                    If box IsNot Nothing Then row.Controls.Add(box) : tallest = Math.Max(tallest, box.Height)
                Next
                tab.Controls.Add(row)
                _tabs.TabPages.Add(tab)
            Next
            ' room for the tab strip, the tallest group and a horizontal scroll bar when the groups are wider than the form
            Height = tallest + Math.Max(_tabs.ItemSize.Height, Font.Height + 10) + SystemInformation.HorizontalScrollBarHeight + 24
            If selected >= 0 AndAlso selected < _tabs.TabPages.Count Then _tabs.SelectedIndex = selected
            _tabs.ResumeLayout()
            If focused IsNot Nothing AndAlso Not focused.IsDisposed AndAlso Not focused.Focused Then focused.Focus()
        End Sub

        Private Function BuildGroup(group As RibbonPageGroup) As GroupBox
            If Not group.Visible Then Return Nothing
            Dim buttons As New FlowLayoutPanel With {.AutoSize = True, .WrapContents = False, .Location = New Point(4, 16)}
            For Each item As BarItem In group.ItemLinks
                If item.Visibility = BarItemVisibility.Never Then Continue For
                Dim b As New RibbonButton With {.Text = item.Caption, .Size = New Size(66, 52),
                                          .Image = If(item.ImageOptions.LargeImage, item.ImageOptions.Image),
                                          .TextImageRelation = TextImageRelation.ImageAboveText}
                AddHandler b.Click, Sub(s, e) item.RaiseItemClick(Me)
                buttons.Controls.Add(b)
            Next
            Dim box As New GroupBox With {.Text = group.Text}
            box.Controls.Add(buttons)
            Dim inner As Size = buttons.GetPreferredSize(Size.Empty)
            box.Size = New Size(Math.Max(inner.Width + 8, TextRenderer.MeasureText(group.Text, box.Font).Width + 16), inner.Height + 22)
            Return box
        End Function
    End Class

    ''' <summary>The ribbon's tabs and buttons never take the focus from the form's editors.</summary>
    Friend Class RibbonButton
        Inherits Button
        Public Sub New()
            SetStyle(ControlStyles.Selectable, False)
            TabStop = False
        End Sub
    End Class

    Friend Class RibbonTabs
        Inherits TabControl
        Public Sub New()
            SetStyle(ControlStyles.Selectable, False)
        End Sub
    End Class
End Namespace
