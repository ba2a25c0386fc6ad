' Stand-in for the DevExpress bars (main menu, tool bar, status bar): only what EntertainmentTV calls.
' Each bar is shown by the Windows Forms tool strip that does the same work.

Namespace DevExpress.XtraBars

    Public Enum BarDockStyle
        Top = DockStyle.Top
        Bottom = DockStyle.Bottom
    End Enum

    Public Enum BarCanDockStyle
        Bottom
    End Enum

    Public Enum BarItemPaintStyle
        CaptionGlyph
    End Enum

    ''' <summary>
    ''' Only Always and Never exist in this stub; DevExpress also has OnlyInCustomizing and
    ''' OnlyInRuntime.
    ''' </summary>
    Public Enum BarItemVisibility
        Always
        Never
    End Enum

    ''' <summary>
    ''' Carries no Item or Link, unlike the DevExpress arguments, so a handler here cannot learn the
    ''' clicked item from e.
    ''' </summary>
    Public Class ItemClickEventArgs
        Inherits EventArgs
    End Class

    Public Class BarShortcut
        Friend ReadOnly Key As Keys

        Public Sub New(ByVal key As Keys)
            Me.Key = key
        End Sub
    End Class

    Public MustInherit Class BarItem
        Public Property Caption As String
        Public Property Glyph As Image
        Public Property Id As Integer
        Public Property Name As String
        Public Property Tag As Object
        Public Property PaintStyle As BarItemPaintStyle
        Public Property ItemShortcut As BarShortcut
        Public Property Visibility As BarItemVisibility
        Public Event ItemClick(ByVal sender As Object, ByVal e As ItemClickEventArgs)

        Friend Sub RaiseItemClick()
            RaiseEvent ItemClick(Me, New ItemClickEventArgs)
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem
    End Class

    Public Class BarLargeButtonItem
        Inherits BarItem
    End Class

    Public Class BarSubItem
        Inherits BarItem
        Public ReadOnly Property LinksPersistInfo As New List(Of LinkPersistInfo)
    End Class

    Public Class LinkPersistInfo
        Friend ReadOnly Item As BarItem
        Friend ReadOnly BeginGroup As Boolean

        Public Sub New(ByVal item As BarItem, Optional ByVal beginGroup As Boolean = False)
            Me.Item = item
            Me.BeginGroup = beginGroup
        End Sub
    End Class

    Public Class BarOptions
        Public Property AllowQuickCustomization As Boolean
        Public Property DisableClose As Boolean
        Public Property DisableCustomization As Boolean
        Public Property DrawDragBorder As Boolean
        Public Property MultiLine As Boolean
        Public Property UseWholeRow As Boolean
    End Class

    ''' <summary>
    ''' DockCol, CanDockStyle and OptionsBar are stored but not used by the layout in EndInit, so
    ''' each bar becomes its own row. DevExpress places bars that share a DockRow side by side by
    ''' DockCol and honours these options.
    ''' </summary>
    Public Class Bar
        Public Property BarName As String
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public Property DockStyle As BarDockStyle
        Public Property CanDockStyle As BarCanDockStyle
        Public ReadOnly Property LinksPersistInfo As New List(Of LinkPersistInfo)
        Public ReadOnly Property OptionsBar As New BarOptions
        Public Property Text As String
    End Class

    Public Class BarDockControl
        Inherits Control
    End Class

    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public ReadOnly Property Bars As New List(Of Bar)
        Public ReadOnly Property DockControls As New List(Of BarDockControl)
        Public ReadOnly Property Items As New List(Of BarItem)
        Public Property Form As Control
        Public Property MainMenu As Bar
        Public Property StatusBar As Bar
        Public Property MaxItemId As Integer

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        ''' <summary>
        ''' Lays the bars out once the designer has set them up: the dock controls take the sides top,
        ''' bottom, left and right in the order they were added, and each bar becomes a strip in the
        ''' dock control of its side, the lowest DockRow outermost.
        ''' </summary>
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Dim sides() As DockStyle = {DockStyle.Top, DockStyle.Bottom, DockStyle.Left, DockStyle.Right}
            For i As Integer = 0 To DockControls.Count - 1
                Dim side As DockStyle = sides(i)
                Dim dockControl As BarDockControl = DockControls(i)
                dockControl.Dock = side
                dockControl.Size = Size.Empty
                For Each dockedBar As Bar In Bars.Where(Function(b) CType(b.DockStyle, DockStyle) = side).OrderByDescending(Function(b) b.DockRow)
                    Dim strip As ToolStrip = MakeStrip(dockedBar)
                    dockControl.Controls.Add(strip)
                    dockControl.Height += strip.Height
                Next
            Next
        End Sub

        Private Function MakeStrip(ByVal source As Bar) As ToolStrip
            Dim strip As ToolStrip
            If source Is MainMenu Then
                strip = New MenuStrip
            ElseIf source Is StatusBar Then
                strip = New StatusStrip
            Else
                strip = New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden}
            End If
            strip.Text = source.Text
            strip.Font = Control.DefaultFont
            strip.Dock = DockStyle.Top
            AddLinks(strip.Items, source.LinksPersistInfo, source Is MainMenu)
            ' Mono's tool strip stays one text line high, so it is made as high as its tallest item.
            Dim tallest As Integer = strip.Items.Cast(Of ToolStripItem)().Select(Function(x) x.GetPreferredSize(Size.Empty).Height + x.Margin.Vertical).DefaultIfEmpty(0).Max()
            If tallest > strip.Height Then
                strip.AutoSize = False
                strip.Height = tallest + strip.Padding.Vertical
            End If
            Return strip
        End Function

        Private Shared Sub AddLinks(ByVal target As ToolStripItemCollection, ByVal links As List(Of LinkPersistInfo), ByVal inMenu As Boolean)
            For Each link As LinkPersistInfo In links
                If link.BeginGroup Then target.Add(New ToolStripSeparator)
                target.Add(MakeItem(link.Item, inMenu))
            Next
        End Sub

        ''' <summary>A menu entry (dropping down the links of a sub item) or a tool bar button whose click raises the item's ItemClick.</summary>
        Private Shared Function MakeItem(ByVal item As BarItem, ByVal inMenu As Boolean) As ToolStripItem
            ' Id, Tag and PaintStyle are not read, and the shortcut is set only on menu entries.
            ' DevExpress honours an item's shortcut wherever the item is linked.
            Dim shown As ToolStripItem
            If inMenu Then
                Dim menuItem As New ToolStripMenuItem(item.Caption, item.Glyph)
                If item.ItemShortcut IsNot Nothing Then menuItem.ShortcutKeys = item.ItemShortcut.Key
                If TypeOf item Is BarSubItem Then AddLinks(menuItem.DropDownItems, CType(item, BarSubItem).LinksPersistInfo, True)
                shown = menuItem
            Else
                shown = New ToolStripButton(item.Caption, item.Glyph) With {.ImageScaling = ToolStripItemImageScaling.None}
                If TypeOf item Is BarLargeButtonItem Then shown.TextImageRelation = TextImageRelation.ImageAboveText
            End If
            shown.Name = item.Name
            shown.Available = item.Visibility <> BarItemVisibility.Never
            AddHandler shown.Click, Sub() item.RaiseItemClick()
            Return shown
        End Function
    End Class

End Namespace
