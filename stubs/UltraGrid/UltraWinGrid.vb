' Stand-in for the Infragistics.Win.UltraWinGrid and UltraWinScrollBar types of the third-party
' grid that frmEmployee uses: only what this project calls, written from its callers, on a
' Windows Forms DataGridView. See the README.
Namespace Global.Infragistics.Win.UltraWinGrid

    Public Enum CellClickAction
        EditAndSelectText
        RowSelect
    End Enum

    Public Enum HeaderClickAction
        SortMulti
    End Enum

    Public Enum ScrollBounds
        ScrollToFill
    End Enum

    Public Enum ScrollStyle
        Immediate
    End Enum

    Public Enum ViewStyleBand
        OutlookGroupBy
    End Enum

    Public Enum AutoFitStyle
        None
        ResizeAllColumns
    End Enum

    Public Class UltraGridColumn
        Friend ReadOnly Column As DataGridViewColumn

        Friend Sub New(ByVal column As DataGridViewColumn)
            Me.Column = column
        End Sub
    End Class

    Public Class HeaderUIElement
        Inherits UIElement
    End Class

    Public Class UltraGridGroupByBox
        Public Property Appearance As Appearance
        Public Property BandLabelAppearance As Appearance
        Public Property BorderStyle As UIElementBorderStyle
        Public Property PromptAppearance As Appearance
    End Class

    Public Class UltraGridOverride
        Public Property ActiveCellAppearance As Appearance
        Public Property ActiveRowAppearance As Appearance
        Public Property AllowUpdate As DefaultableBoolean
        Public Property BorderStyleCell As UIElementBorderStyle
        Public Property BorderStyleRow As UIElementBorderStyle
        Public Property CardAreaAppearance As Appearance
        Public Property CellAppearance As Appearance
        Public Property CellClickAction As CellClickAction
        Public Property CellPadding As Integer
        Public Property GroupByRowAppearance As Appearance
        Public Property HeaderAppearance As Appearance
        Public Property HeaderClickAction As HeaderClickAction
        Public Property HeaderStyle As HeaderStyle
        Public Property RowAppearance As Appearance
        Public Property RowSelectors As DefaultableBoolean
        Public Property TemplateAddRowAppearance As Appearance
    End Class

    ''' <summary>
    ''' What the grid shows and how; the grid honours AllowUpdate, CellClickAction, RowSelectors and
    ''' AutoFitStyle each time a data source is bound, and holds the rest as set.
    ''' </summary>
    Public Class UltraGridLayout
        Public Property Appearance As Appearance
        Public Property BorderStyle As UIElementBorderStyle
        Public Property CaptionVisible As DefaultableBoolean
        Public ReadOnly Property GroupByBox As New UltraGridGroupByBox
        Public Property MaxColScrollRegions As Integer
        Public Property MaxRowScrollRegions As Integer
        Public ReadOnly Property Override As New UltraGridOverride
        Public Property ScrollBounds As ScrollBounds
        Public Property ScrollStyle As ScrollStyle
        Public Property ViewStyleBand As ViewStyleBand
        Public Property AutoFitStyle As AutoFitStyle
        Public ReadOnly Property UIElement As UIElement

        Friend Sub New(ByVal grid As UltraGrid)
            UIElement = New UIElement With {.Grid = grid}
        End Sub
    End Class

    Public Class InitializeLayoutEventArgs
        Inherits EventArgs
        Public ReadOnly Property Layout As UltraGridLayout

        Friend Sub New(ByVal layout As UltraGridLayout)
            Me.Layout = layout
        End Sub
    End Class

    Public Class UltraGrid
        Inherits DataGridView

        Public Event InitializeLayout(ByVal sender As Object, ByVal e As InitializeLayoutEventArgs)
        Public Event MouseEnterElement(ByVal sender As Object, ByVal e As UIElementEventArgs)
        Public Event MouseLeaveElement(ByVal sender As Object, ByVal e As UIElementEventArgs)

        Public ReadOnly Property DisplayLayout As UltraGridLayout
        ' The column header under the pointer; Nothing when it is over none.
        Private PointerHeader As HeaderUIElement

        Public Sub New()
            DisplayLayout = New UltraGridLayout(Me)
            For Each bar As ScrollBar In {HorizontalScrollBar, VerticalScrollBar}
                AddHandler bar.MouseEnter, Sub() RaiseEvent MouseEnterElement(Me, New UIElementEventArgs(New UltraWinScrollBar.ScrollBarUIElement With {.Grid = Me}))
                AddHandler bar.MouseLeave, Sub() RaiseEvent MouseLeaveElement(Me, New UIElementEventArgs(New UltraWinScrollBar.ScrollBarUIElement With {.Grid = Me}))
            Next
        End Sub

        Protected Overrides Sub OnDataSourceChanged(ByVal e As EventArgs)
            ' InitializeLayout is raised before the settings below are read, so values a handler
            ' sets on the layout take effect on this same binding.
            RaiseEvent InitializeLayout(Me, New InitializeLayoutEventArgs(DisplayLayout))
            With DisplayLayout
                Me.ReadOnly = .Override.AllowUpdate = DefaultableBoolean.False
                AllowUserToAddRows = Not Me.ReadOnly
                SelectionMode = If(.Override.CellClickAction = CellClickAction.RowSelect, DataGridViewSelectionMode.FullRowSelect, DataGridViewSelectionMode.CellSelect)
                RowHeadersVisible = .Override.RowSelectors <> DefaultableBoolean.False
                AutoSizeColumnsMode = If(.AutoFitStyle = AutoFitStyle.ResizeAllColumns, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
            End With
            MyBase.OnDataSourceChanged(e)
            ' Mono's DataGridView sizes fill columns only when it lays itself out.
            PerformLayout()
        End Sub

        Friend Function ElementFromPoint(ByVal point As Point) As UIElement
            Dim hit As HitTestInfo = HitTest(point.X, point.Y)
            Dim element As UIElement = If(hit.Type = DataGridViewHitTestType.ColumnHeader, New HeaderUIElement, New UIElement)
            element.Grid = Me
            If hit.ColumnIndex >= 0 Then element.Column = Columns(hit.ColumnIndex)
            Return element
        End Function

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            ' Only column headers raise MouseEnterElement and MouseLeaveElement here, and scroll
            ' bars through the constructor, whereas Infragistics raises them for every element the
            ' pointer crosses, cells and rows included, so a handler here never sees a cell or row
            ' element.
            MoveOverHeader(TryCast(ElementFromPoint(e.Location), HeaderUIElement))
        End Sub

        Protected Overrides Sub OnMouseLeave(ByVal e As EventArgs)
            MyBase.OnMouseLeave(e)
            MoveOverHeader(Nothing)
        End Sub

        ''' <summary>
        ''' Raises MouseLeaveElement for the header the pointer was over and MouseEnterElement for
        ''' the one it is over now, when the two differ.
        ''' </summary>
        Private Sub MoveOverHeader(ByVal header As HeaderUIElement)
            ' The same column under the pointer again counts as no change, so moving within one
            ' header raises nothing.
            If header IsNot Nothing AndAlso PointerHeader IsNot Nothing AndAlso header.Column Is PointerHeader.Column Then Return
            If PointerHeader IsNot Nothing Then RaiseEvent MouseLeaveElement(Me, New UIElementEventArgs(PointerHeader))
            PointerHeader = header
            If header IsNot Nothing Then RaiseEvent MouseEnterElement(Me, New UIElementEventArgs(header))
        End Sub
    End Class
End Namespace

Namespace Global.Infragistics.Win.UltraWinScrollBar

    Public Class ScrollBarUIElement
        Inherits UIElement
    End Class
End Namespace
