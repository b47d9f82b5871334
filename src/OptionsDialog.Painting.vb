' Supplies custom brushes for the analog clock's hands, markers and symbols as the clock raises
' its painting events. Each handler reads the brush kind chosen for its group of elements and
' builds a path gradient, hatch or linear gradient brush from the element's Color and the Color
' kept in its Tag. It hands that brush back through e.Brush. Hatch style or gradient direction
' comes from the group's combo box, falling back to Horizontal. Every element's Tag must hold a
' Color, or DirectCast throws.
#Region "Imports"

Imports System.Drawing.Drawing2D

#End Region

Partial Public Class OptionsDialog
	Inherits System.Windows.Forms.Form

#Region "Declarations"

#End Region

#Region "Methods"


	Private Sub Clock1_HandPainting(ByVal sender As Object, ByVal e As AnalogClock.PaintEventArgs) _
	  Handles Clock1.SecondHandPainting, Clock1.MinuteHandPainting, Clock1.HourHandPainting

		Dim element As AnalogClock.Hand = DirectCast(sender, AnalogClock.Hand)

		' A path gradient needs a path enclosing an area, so fewer than three points leaves
		' e.Brush as it was. The check also covers the hatch and linear cases.
		If element.Path.PointCount > 2 Then
			Select Case _handsDrawingBrush
				Case DrawingBrush.Gradient
					' Shading runs from the Tag color at the path's center out to the hand's Color
					' at its edge.
					Dim brush As New PathGradientBrush(element.Path) With _
									 {.CenterColor = DirectCast(element.Tag, Color)}
					brush.SurroundColors = New Color() {element.Color}
					e.Brush = brush
					brush.Dispose()
				Case DrawingBrush.Hatch
					Dim mode As HatchStyle = HatchStyle.Horizontal
					If Not HandsBrushModeComboBox.SelectedItem Is Nothing Then
						' Only a value of the expected enum type is used, so a list filled for the
						' other brush kind falls back to Horizontal.
						If HandsBrushModeComboBox.SelectedItem.GetType() Is GetType(HatchStyle) Then
							mode = CType(HandsBrushModeComboBox.SelectedItem, HatchStyle)
						End If
					End If
					Dim brush As New HatchBrush(mode, element.Color, DirectCast(element.Tag, Color))
					e.Brush = brush
					brush.Dispose()
				Case DrawingBrush.Linear
					Dim mode As LinearGradientMode = LinearGradientMode.Horizontal
					If Not HandsBrushModeComboBox.SelectedItem Is Nothing Then
						If HandsBrushModeComboBox.SelectedItem.GetType() Is GetType(LinearGradientMode) Then
							mode = CType(HandsBrushModeComboBox.SelectedItem, LinearGradientMode)
						End If
					End If
					' The gradient spans the hand path's bounding rectangle, running from Color to
					' the Tag color in the chosen direction.
					Dim brush As New LinearGradientBrush(element.Path.GetBounds(), element.Color, DirectCast(element.Tag, Color), mode)
					e.Brush = brush
					brush.Dispose()
			End Select
		End If

	End Sub

	''' <summary>
	''' Mirrors the hand handler step for step, but reads _markersDrawingBrush and
	''' MarkersBrushModeComboBox, so markers can use a different brush from the hands.
	''' </summary>
	Private Sub Clock1_MarkerPainting(ByVal sender As Object, ByVal e As AnalogClock.PaintEventArgs) _
	  Handles Clock1.SmallMarkerPainting, Clock1.BigMarkerPainting

		Dim element As AnalogClock.Marker = DirectCast(sender, AnalogClock.Marker)

		If element.Path.PointCount > 2 Then
			Select Case _markersDrawingBrush
				Case DrawingBrush.Gradient
					Dim brush As New PathGradientBrush(element.Path) With _
									 {.CenterColor = DirectCast(element.Tag, Color)}
					brush.SurroundColors = New Color() {element.Color}
					e.Brush = brush
					brush.Dispose()
				Case DrawingBrush.Hatch
					Dim mode As HatchStyle = HatchStyle.Horizontal
					If Not MarkersBrushModeComboBox.SelectedItem Is Nothing Then
						If MarkersBrushModeComboBox.SelectedItem.GetType() Is GetType(HatchStyle) Then
							mode = CType(MarkersBrushModeComboBox.SelectedItem, HatchStyle)
						End If
					End If
					Dim brush As New HatchBrush(mode, element.Color, DirectCast(element.Tag, Color))
					e.Brush = brush
					brush.Dispose()
				Case DrawingBrush.Linear
					Dim mode As LinearGradientMode = LinearGradientMode.Horizontal
					If Not MarkersBrushModeComboBox.SelectedItem Is Nothing Then
						If MarkersBrushModeComboBox.SelectedItem.GetType() Is GetType(LinearGradientMode) Then
							mode = CType(MarkersBrushModeComboBox.SelectedItem, LinearGradientMode)
						End If
					End If
					Dim brush As New LinearGradientBrush(element.Path.GetBounds(), element.Color, DirectCast(element.Tag, Color), mode)
					e.Brush = brush
					brush.Dispose()
			End Select
		End If

	End Sub

	''' <summary>
	''' Symbols have no Gradient case and no point check. With any brush kind other than Hatch or
	''' Linear, e.Brush is left unchanged.
	''' </summary>
	Private Sub Clock1_SymbolPainting(ByVal sender As Object, ByVal e As AnalogClock.PaintEventArgs) _
	  Handles Clock1.SymbolPainting

		Dim element As AnalogClock.Symbol = DirectCast(sender, AnalogClock.Symbol)
		' The rectangle starts at the origin and takes the clock's size. A linear gradient is laid
		' over that rectangle rather than over a single symbol's shape.
		Dim bounds As New Rectangle(0, 0, Clock1.Bounds.Width, Clock1.Bounds.Height)
		Select Case _symbolsDrawingBrush
			Case DrawingBrush.Hatch
				Dim mode As HatchStyle = HatchStyle.Horizontal
				If Not SymbolsBrushModeComboBox.SelectedItem Is Nothing Then
					If SymbolsBrushModeComboBox.SelectedItem.GetType() Is GetType(HatchStyle) Then
						mode = CType(SymbolsBrushModeComboBox.SelectedItem, HatchStyle)
					End If
				End If
				Dim brush As New HatchBrush(mode, element.Color, DirectCast(element.Tag, Color))
				e.Brush = brush
				brush.Dispose()
			Case DrawingBrush.Linear
				Dim mode As LinearGradientMode = LinearGradientMode.Horizontal
				If Not SymbolsBrushModeComboBox.SelectedItem Is Nothing Then
					If SymbolsBrushModeComboBox.SelectedItem.GetType() Is GetType(LinearGradientMode) Then
						mode = CType(SymbolsBrushModeComboBox.SelectedItem, LinearGradientMode)
					End If
				End If
				Dim brush As New LinearGradientBrush(bounds, element.Color, DirectCast(element.Tag, Color), mode)
				e.Brush = brush
				brush.Dispose()
		End Select

	End Sub


#End Region

End Class
