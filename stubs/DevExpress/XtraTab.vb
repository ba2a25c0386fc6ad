' Stand-in for the DevExpress tab control: the Windows Forms TabControl with the page events that
' EntertainmentTV handles.

Namespace DevExpress.XtraTab

    Public Class XtraTabPage
        Inherits TabPage
    End Class

    Public Class TabPageChangedEventArgs
        Inherits EventArgs
    End Class

    Public Class XtraTabControl
        Inherits TabControl
        Implements ISupportInitialize

        ''' <summary>Raised before the page switches.</summary>
        Public Event SelectedPageChanging(ByVal sender As Object, ByVal e As TabPageChangedEventArgs)
        ''' <summary>Raised after the page has switched.</summary>
        Public Event SelectedPageChanged(ByVal sender As Object, ByVal e As TabPageChangedEventArgs)

        Public Property SelectedTabPage As XtraTabPage
            Get
                Return CType(SelectedTab, XtraTabPage)
            End Get
            Set(ByVal value As XtraTabPage)
                SelectedTab = value
            End Set
        End Property

        Protected Overrides Sub OnSelecting(ByVal e As TabControlCancelEventArgs)
            If Not initializing Then RaiseEvent SelectedPageChanging(Me, New TabPageChangedEventArgs)
            MyBase.OnSelecting(e)
        End Sub

        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            If Not initializing Then RaiseEvent SelectedPageChanged(Me, New TabPageChangedEventArgs)
        End Sub

        ' The designer's own setting up of the pages is no page change.
        Private initializing As Boolean

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            initializing = True
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            initializing = False
        End Sub
    End Class

End Namespace
