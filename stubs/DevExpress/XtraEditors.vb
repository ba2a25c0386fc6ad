' Stand-in for the DevExpress editors (form, list box, split container, look-up drop-down): only what
' EntertainmentTV calls, each handing its work to the Windows Forms control that does the same.

Namespace DevExpress.XtraEditors.Controls

    Public Enum BorderStyles
        NoBorder
    End Enum

    Public Enum ButtonPredefines
        Combo
    End Enum

    Public Class EditorButton
        Public Sub New(ByVal kind As ButtonPredefines)
        End Sub
    End Class

    Public Class LookUpColumnInfo
        Public Property Caption As String
        Public Property FieldName As String
        Public Property Visible As Boolean = True
    End Class

End Namespace

Namespace DevExpress.XtraEditors.Repository

    Public Class RepositoryItemLookUpEdit
        Implements ISupportInitialize

        Private source As Object
        Friend Event DataSourceChanged As EventHandler

        Public ReadOnly Property Buttons As New List(Of Controls.EditorButton)
        Public Property NullText As String
        Public ReadOnly Property Columns As New List(Of Controls.LookUpColumnInfo)
        Public Property DisplayMember As String
        Public Property ValueMember As String

        Public Property DataSource As Object
            Get
                Return source
            End Get
            Set(ByVal value As Object)
                source = value
                RaiseEvent DataSourceChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>The rows of the data source, none while it has no source.</summary>
        Friend Function Rows() As IList
            If source Is Nothing Then Return New Object() {}
            Return CType(source, IListSource).GetList()
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace

Namespace DevExpress.XtraEditors

    Public Class XtraForm
        Inherits Form
    End Class

    Public Class ListBoxControl
        Inherits ListBox
        Implements ISupportInitialize

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Enum SplitFixedPanel
        Panel1
        Panel2
    End Enum

    Public Class SplitGroupPanel
        Inherits Panel
        Public Shadows Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles
    End Class

    ''' <summary>
    ''' Two panels with a splitter between them: side by side, or Panel1 above Panel2 when Horizontal is
    ''' False. The fixed panel (Panel1 unless FixedPanel says otherwise) is SplitterPosition wide or high.
    ''' </summary>
    Public Class SplitContainerControl
        Inherits Control
        Implements ISupportInitialize

        Private ReadOnly splitter As New Splitter

        Public ReadOnly Property Panel1 As New SplitGroupPanel
        Public ReadOnly Property Panel2 As New SplitGroupPanel
        Public Property Horizontal As Boolean = True
        Public Property FixedPanel As SplitFixedPanel
        Public Property SplitterPosition As Integer

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Dim fixedOne As SplitGroupPanel = If(FixedPanel = SplitFixedPanel.Panel2, Panel2, Panel1)
            Dim otherOne As SplitGroupPanel = If(fixedOne Is Panel1, Panel2, Panel1)
            Dim side As DockStyle
            If Horizontal Then
                side = If(fixedOne Is Panel1, DockStyle.Left, DockStyle.Right)
                fixedOne.Width = SplitterPosition
            Else
                side = If(fixedOne Is Panel1, DockStyle.Top, DockStyle.Bottom)
                fixedOne.Height = SplitterPosition
            End If
            fixedOne.Dock = side
            splitter.Dock = side
            otherOne.Dock = DockStyle.Fill
            ' Docking starts from the last control added, so the fixed panel goes in last.
            Controls.AddRange(New Control() {otherOne, splitter, fixedOne})
        End Sub
    End Class

    ''' <summary>
    ''' A drop-down list of the data source's rows showing DisplayMember, and NullText while no row is
    ''' chosen. EditValue is the chosen row's ValueMember value.
    ''' </summary>
    Public Class LookUpEdit
        Inherits Control

        Private WithEvents list As New ComboBox With {.Dock = DockStyle.Fill}
        Private WithEvents repository As New Repository.RepositoryItemLookUpEdit
        ' A plain field, so the worker thread that downloads a banner can read it.
        Private value As Object

        Public Event EditValueChanged As EventHandler

        Public Sub New()
            Controls.Add(list)
        End Sub

        ' Kept in front of its siblings, so that the banner picture filling the same panel does not cover it.
        Protected Overrides Sub OnParentChanged(ByVal e As EventArgs)
            MyBase.OnParentChanged(e)
            BringToFront()
        End Sub

        Public ReadOnly Property Properties As Repository.RepositoryItemLookUpEdit
            Get
                Return repository
            End Get
        End Property

        Public Property EditValue As Object
            Get
                Return value
            End Get
            Set(ByVal newValue As Object)
                If Equals(newValue, value) Then Return
                value = newValue
                If InvokeRequired Then BeginInvoke(New MethodInvoker(AddressOf ShowValue)) Else ShowValue()
                RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>The index of the chosen row, -1 for none.</summary>
        Public Property ItemIndex As Integer
            Get
                Dim rows As IList = repository.Rows()
                For i As Integer = 0 To rows.Count - 1
                    If Equals(Field(rows(i), repository.ValueMember), value) Then Return i
                Next
                Return -1
            End Get
            Set(ByVal index As Integer)
                Dim rows As IList = repository.Rows()
                EditValue = If(index >= 0 AndAlso index < rows.Count, Field(rows(index), repository.ValueMember), Nothing)
            End Set
        End Property

        Public Function GetColumnValue(ByVal fieldName As String) As Object
            Dim index As Integer = ItemIndex
            If index < 0 Then Return Nothing
            Return Field(repository.Rows()(index), fieldName)
        End Function

        Private Shared Function Field(ByVal row As Object, ByVal name As String) As Object
            Return CType(row, DataRowView)(name)
        End Function

        Private Sub ShowValue()
            list.SelectedIndex = ItemIndex
            If list.SelectedIndex < 0 Then list.Text = repository.NullText
        End Sub

        Private Sub repository_DataSourceChanged(ByVal sender As Object, ByVal e As EventArgs) Handles repository.DataSourceChanged
            list.Items.Clear()
            For Each row As Object In repository.Rows()
                list.Items.Add(Field(row, repository.DisplayMember))
            Next
            ShowValue()
        End Sub

        Private Sub list_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles list.SelectionChangeCommitted
            ItemIndex = list.SelectedIndex
        End Sub

        ' The choice comes from the list; typing changes nothing.
        Private Sub list_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles list.KeyPress
            e.Handled = True
        End Sub
    End Class

End Namespace
