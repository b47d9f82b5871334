''' <summary>
''' Checks which markers and symbols the Options dialog's preview clock shows for each view setting.
''' The constructor turns both visibility boxes on so that the view alone decides. The Shown helper
''' reduces a set of elements to the sorted whole-degree angles of the visible ones.
''' </summary>
Public Class OptionsViewTests
    Implements IDisposable

    Private ReadOnly _dialog As OptionsDialog

    Public Sub New()
        ShowClock()
        _dialog = New OptionsDialog()
        _dialog.Show()
        _dialog.SymbolsVisibleCheckBox.Checked = True
        _dialog.BigMarkersVisibleCheckBox.Checked = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ''' <summary>
    ''' Angles are cut to Integer and sorted, so the comparison ignores the elements' order.
    ''' </summary>
    Private Function Shown(Of T)(ByVal elements As IEnumerable(Of T), ByVal angle As Func(Of T, Single), ByVal visible As Func(Of T, Boolean)) As Integer()
        Return elements.Where(visible).Select(Function(element) CInt(angle(element))).OrderBy(Function(a) a).ToArray()
    End Function

    Private Function BigMarkersShown() As Integer()
        Return Shown(_dialog.Clock1.BigMarkers, Function(m) m.Angle, Function(m) m.Visible)
    End Function

    <Fact>
    Public Sub BigMarkerViewsShowTheirMarkers()
        _dialog.BigMarkersView = BigMarkerView.Cross
        Assert.Equal({0, 90, 180, 270}, BigMarkersShown())
        _dialog.BigMarkersView = BigMarkerView.Odds
        Assert.Equal({0, 60, 120, 180, 240, 300}, BigMarkersShown())
        _dialog.BigMarkersView = BigMarkerView.Evens
        ' Odds and Evens split the twelve 30-degree positions between them, six each.
        Assert.Equal({30, 90, 150, 210, 270, 330}, BigMarkersShown())
    End Sub

    <Fact>
    Public Sub SymbolViewsAndMixShowComplementaryElements()
        _dialog.BigMarkersView = BigMarkerView.Mix
        _dialog.SymbolsView = SymbolView.TopBottom
        ' TopBottom puts symbols at 90 and 270 degrees.
        Assert.Equal({90, 270}, Shown(_dialog.Clock1.Symbols, Function(s) s.Angle, Function(s) s.Visible))
        ' Mix fills the other ten of the twelve positions with markers, so no marker sits at 90,
        ' where a symbol is.
        Assert.Equal(10, BigMarkersShown().Length)
        Assert.DoesNotContain(90, BigMarkersShown())
    End Sub

    <Fact>
    Public Sub UncheckingVisibilityHidesButKeepsTheView()
        _dialog.BigMarkersView = BigMarkerView.Cross
        ' Hiding the markers does not reset the view, so checking the box again brings back the
        ' Cross markers.
        _dialog.BigMarkersVisibleCheckBox.Checked = False
        Assert.Empty(BigMarkersShown())
        Assert.Equal(BigMarkerView.Cross, _dialog.BigMarkersView)
        _dialog.BigMarkersVisibleCheckBox.Checked = True
        Assert.Equal({0, 90, 180, 270}, BigMarkersShown())
    End Sub

End Class
