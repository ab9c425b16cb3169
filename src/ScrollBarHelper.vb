Public Class ScrollBarHelper
    Public Enum ScrollDirection
        Up
        Down
    End Enum
    Public Enum ScrollSpeed
        Line
    End Enum
    ''' <summary>
    ''' Moves a scrolling control's view by one line, its vertical SmallChange. AutoScrollPosition
    ''' reads back negative offsets and is set with positive ones, and it stops at either end.
    ''' </summary>
    Public Shared Sub Scroll(target As Control, direction As ScrollDirection, speed As ScrollSpeed)
        Dim panel As ScrollableControl = target
        Dim lineHeight As Integer = panel.VerticalScroll.SmallChange
        Dim y As Integer = -panel.AutoScrollPosition.Y
        If direction = ScrollDirection.Down Then
            y += lineHeight
        Else
            y -= lineHeight
        End If
        panel.AutoScrollPosition = New Point(-panel.AutoScrollPosition.X, Math.Max(y, 0))
    End Sub
End Class
