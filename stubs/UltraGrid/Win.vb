' Stand-in for the Infragistics.Win types of the third-party grid that frmEmployee uses: only
' what this project calls, written from its callers. See the README.
Namespace Global.Infragistics.Win

    Public Enum DefaultableBoolean
        [Default]
        [True]
        [False]
    End Enum

    Public Enum UIElementBorderStyle
        Solid
        Dotted
    End Enum

    Public Enum GradientStyle
        Vertical
        Horizontal
    End Enum

    Public Enum GradientAlignment
        Element
    End Enum

    Public Enum TextTrimming
        EllipsisCharacter
    End Enum

    Public Enum HeaderStyle
        WindowsXPCommand
    End Enum

    ''' <summary>
    ''' Colours and text settings, held as set; the stand-in draws none of them.
    ''' </summary>
    Public Class Appearance
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property BorderColor As Color
        Public Property ForeColor As Color
        Public Property BackGradientStyle As GradientStyle
        Public Property BackGradientAlignment As GradientAlignment
        Public Property TextTrimming As TextTrimming
        Public Property TextHAlignAsString As String
    End Class

    ''' <summary>
    ''' A part of a grid: the whole grid, a column header, a cell or a scroll bar.
    ''' </summary>
    Public Class UIElement
        Friend Grid As UltraWinGrid.UltraGrid
        ' The column under this part; Nothing where there is none.
        Friend Column As DataGridViewColumn

        ''' <summary>
        ''' The part of the grid under a point in the grid's client coordinates.
        ''' </summary>
        Public Function ElementFromPoint(ByVal point As Point) As UIElement
            Return Grid.ElementFromPoint(point)
        End Function

        ''' <summary>
        ''' The UltraGridColumn under this part when that type is asked for; else Nothing.
        ''' </summary>
        Public Function GetContext(ByVal type As Type) As Object
            If Column Is Nothing OrElse Not type.IsAssignableFrom(GetType(UltraWinGrid.UltraGridColumn)) Then Return Nothing
            Return New UltraWinGrid.UltraGridColumn(Column)
        End Function
    End Class

    Public Class UIElementEventArgs
        Inherits EventArgs
        Public ReadOnly Property Element As UIElement

        Friend Sub New(ByVal element As UIElement)
            Me.Element = element
        End Sub
    End Class
End Namespace
