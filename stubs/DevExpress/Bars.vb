' Stand-in for DevExpress (not the real library): bar items, the BarManager that hosts them and the PopupMenu
' that shows them as a context menu.
Imports System.Collections.ObjectModel

Namespace DevExpress.XtraBars
    Public Enum BarItemVisibility
        Always
        Never
    End Enum

    Public Class BarItemImageOptions
        Public Property Image As Image
        Public Property LargeImage As Image
    End Class

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property Item As BarItem
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
    End Class

    Public Delegate Sub ItemClickEventHandler(sender As Object, e As ItemClickEventArgs)

    ''' <summary>A command shown by a PopupMenu or a ribbon group; Visibility = Never hides it everywhere.</summary>
    Public Class BarItem
        Inherits Component
        Private _caption As String = ""
        Private _visibility As BarItemVisibility = BarItemVisibility.Always

        Public Event ItemClick As ItemClickEventHandler
        ''' <summary>Caption or Visibility changed (the ribbon redraws).</summary>
        Friend Event Changed As EventHandler

        Public Property Id As Integer
        Public Property Name As String = ""
        Public ReadOnly Property ImageOptions As New BarItemImageOptions

        Public Property Caption As String
            Get
                Return _caption
            End Get
            Set(value As String)
                _caption = If(value, "")
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Public Property Visibility As BarItemVisibility
            Get
                Return _visibility
            End Get
            Set(value As BarItemVisibility)
                If value = _visibility Then Return
                _visibility = value
                RaiseEvent Changed(Me, EventArgs.Empty)
            End Set
        End Property

        Friend Sub RaiseItemClick(sender As Object)
            RaiseEvent ItemClick(If(sender, Me), New ItemClickEventArgs(Me))
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem
    End Class

    Public Class BarItemCollection
        Inherits DevExpress.Utils.RangeCollection(Of BarItem)
    End Class

    ''' <summary>Only hosts the items of a form here; it draws no bars.</summary>
    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize

        Public ReadOnly Property DockControls As New Collection(Of BarDockControl)
        Public ReadOnly Property Items As New BarItemCollection
        Public Property Form As Control
        Public Property MaxItemId As Integer

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>An empty docked strip (no bars are drawn).</summary>
    Public Class BarDockControl
        Inherits Control
        Public Property Manager As BarManager
    End Class

    Public Class LinkPersistInfo
        Public ReadOnly Property Item As BarItem
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
    End Class

    Public Class LinkPersistInfoCollection
        Inherits DevExpress.Utils.RangeCollection(Of LinkPersistInfo)
    End Class

    ''' <summary>A context menu of the items in LinksPersistInfo (hidden items left out); choosing one raises its ItemClick.</summary>
    Public Class PopupMenu
        Inherits Component
        Implements ISupportInitialize

        Public ReadOnly Property LinksPersistInfo As New LinkPersistInfoCollection
        Public Property Manager As BarManager
        Public Property Name As String = ""

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub ShowPopup(screenPoint As Point)
            Dim menu As New ContextMenuStrip
            For Each link As LinkPersistInfo In LinksPersistInfo
                Dim item As BarItem = link.Item
                If item Is Nothing OrElse item.Visibility = BarItemVisibility.Never Then Continue For
                Dim mi As New ToolStripMenuItem(item.Caption, item.ImageOptions.Image)
                AddHandler mi.Click, Sub(s, e) item.RaiseItemClick(Manager)
                menu.Items.Add(mi)
            Next
            If menu.Items.Count = 0 Then menu.Dispose() : Return
            AddHandler menu.Closed, Sub(s, e) menu.BeginInvoke(New Action(AddressOf menu.Dispose))
            menu.Show(screenPoint)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
