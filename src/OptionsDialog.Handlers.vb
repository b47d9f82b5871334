' Event handlers for the options dialog that copy each edited setting onto the preview clock
' Clock1 or into the dialog's own properties. Colors are kept in the BackColor of their buttons:
' one shared click handler sets that color from a color dialog, and each button's BackColorChanged
' handler then passes it on. Changes to marker and symbol collections wait until
' Clock1.Initialized is true. Each brush-type list refills a matching mode list, which
' Clock1_CenterPointPainting reads when it builds the fill for the center point. The background
' time is drawn by the SymbolsPainted handler from the check box, offset boxes, font and color
' button, so handlers for those settings only need to repaint the clock.
Imports System.Drawing.Drawing2D

Partial Public Class OptionsDialog
    Inherits Form

#Region "Clock styles"

#Region "Design"

    ''' <summary>
    ''' Fills the mode list to match the chosen hands brush. A linear brush offers the
    ''' LinearGradientMode values, a hatch brush offers the HatchStyle values, and any other brush
    ''' disables the list and leaves it empty. The choice is kept in HandsDrawingBrush.
    ''' </summary>
    Private Sub HandsBrushComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles HandsBrushComboBox.SelectedIndexChanged
        HandsDrawingBrush = DirectCast(HandsBrushComboBox.SelectedItem, DrawingBrush)
        ' The source is cleared before any branch runs, so the list never keeps entries from the
        ' previous brush type. In the Else case the list stays empty, and any reader then finds
        ' SelectedItem to be Nothing.
        HandsBrushModeComboBox.DataSource = Nothing
        If HandsDrawingBrush = DrawingBrush.Linear Then
            HandsBrushModeComboBox.Enabled = True
            HandsBrushModeComboBox.DataSource = System.[Enum].GetValues(GetType(LinearGradientMode))
        ElseIf HandsDrawingBrush = DrawingBrush.Hatch Then
            HandsBrushModeComboBox.Enabled = True
            HandsBrushModeComboBox.DataSource = System.[Enum].GetValues(GetType(HatchStyle))
        Else
            HandsBrushModeComboBox.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' This follows the same rule as the hands brush for markers. Linear gives gradient modes and
    ''' Hatch gives hatch styles. Any other brush disables the mode list and leaves it empty.
    ''' </summary>
    Private Sub MarkersBrushComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MarkersBrushComboBox.SelectedIndexChanged
        MarkersDrawingBrush = DirectCast(MarkersBrushComboBox.SelectedItem, DrawingBrush)
        MarkersBrushModeComboBox.DataSource = Nothing
        If MarkersDrawingBrush = DrawingBrush.Linear Then
            MarkersBrushModeComboBox.Enabled = True
            MarkersBrushModeComboBox.DataSource = System.[Enum].GetValues(GetType(LinearGradientMode))
        ElseIf MarkersDrawingBrush = DrawingBrush.Hatch Then
            MarkersBrushModeComboBox.Enabled = True
            MarkersBrushModeComboBox.DataSource = System.[Enum].GetValues(GetType(HatchStyle))
        Else
            MarkersBrushModeComboBox.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' This follows the same rule for symbols. The mode list is cleared first and then refilled
    ''' only for Linear or Hatch.
    ''' </summary>
    Private Sub SymbolsBrushComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SymbolsBrushComboBox.SelectedIndexChanged
        SymbolsDrawingBrush = DirectCast(SymbolsBrushComboBox.SelectedItem, DrawingBrush)
        SymbolsBrushModeComboBox.DataSource = Nothing
        If SymbolsDrawingBrush = DrawingBrush.Linear Then
            SymbolsBrushModeComboBox.Enabled = True
            SymbolsBrushModeComboBox.DataSource = System.[Enum].GetValues(GetType(LinearGradientMode))
        ElseIf SymbolsDrawingBrush = DrawingBrush.Hatch Then
            SymbolsBrushModeComboBox.Enabled = True
            SymbolsBrushModeComboBox.DataSource = System.[Enum].GetValues(GetType(HatchStyle))
        Else
            SymbolsBrushModeComboBox.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Clock1_CenterPointPainting reads both _centerDrawingBrush and this list's selection each
    ''' time the center is painted. Because of that, the list's contents must match the brush type,
    ''' or the painter falls back to its default mode.
    ''' </summary>
    Private Sub CenterBrushComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CenterBrushComboBox.SelectedIndexChanged
        CenterDrawingBrush = DirectCast(CenterBrushComboBox.SelectedItem, DrawingBrush)
        CenterBrushModeComboBox.DataSource = Nothing
        If CenterDrawingBrush = DrawingBrush.Linear Then
            CenterBrushModeComboBox.Enabled = True
            CenterBrushModeComboBox.DataSource = System.[Enum].GetValues(GetType(LinearGradientMode))
        ElseIf CenterDrawingBrush = DrawingBrush.Hatch Then
            CenterBrushModeComboBox.Enabled = True
            CenterBrushModeComboBox.DataSource = System.[Enum].GetValues(GetType(HatchStyle))
        Else
            CenterBrushModeComboBox.Enabled = False
        End If
    End Sub

#Region "Clock Image"

    ''' <summary>
    ''' SelectionChangeCommitted is raised only when the user commits a choice, not when code sets
    ''' the selection. A preset image therefore loads only on a real user pick. List items are
    ''' integers converted to ImageType, and each preset maps to one resource image.
    ''' </summary>
    Private Sub ImageComboBox_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles ImageComboBox.SelectionChangeCommitted
        Dim selectedImageType As ImageType = CType(ImageComboBox.SelectedItem, Integer)
        ' The button is disabled first, so every preset case leaves browsing off. Only Custom
        ' turns it back on.
        ImageButton.Enabled = False
        Select Case selectedImageType
            Case ImageType.Custom
                ' Custom clears the image, so the clock has no image until a file is chosen with
                ' ImageButton.
                ImageButton.Enabled = True
                ClockImage = Nothing
            Case ImageType.BadgeBlue
                ClockImage = My.Resources.BadgeBlue
            Case ImageType.BadgeGreen
                ClockImage = My.Resources.BadgeGreen
            Case ImageType.BadgePurple
                ClockImage = My.Resources.BadgePurple
            Case ImageType.BadgeYellow
                ClockImage = My.Resources.BadgeYellow
            Case ImageType.DishBlue
                ClockImage = My.Resources.DishBlue
            Case ImageType.DishGold
                ClockImage = My.Resources.DishGold
            Case ImageType.DishGray
                ClockImage = My.Resources.DishGray
            Case ImageType.DishPink
                ClockImage = My.Resources.DishPink
            Case ImageType.DishYellow
                ClockImage = My.Resources.DishYellow
            Case ImageType.DishAM
                ClockImage = My.Resources.FlagDishAm
            Case ImageType.DishCA
                ClockImage = My.Resources.FlagDishCa
            Case ImageType.DishRU
                ClockImage = My.Resources.FlagDishRu
            Case ImageType.DishUK
                ClockImage = My.Resources.FlagDishUk
            Case ImageType.DishUS
                ClockImage = My.Resources.FlagDishUs
            Case ImageType.PlainAM
                ClockImage = My.Resources.FlagPlainAm
            Case ImageType.PlainCA
                ClockImage = My.Resources.FlagPlainCa
            Case ImageType.PlainRU
                ClockImage = My.Resources.FlagPlainRu
            Case ImageType.PlainUK
                ClockImage = My.Resources.FlagPlainUk
            Case ImageType.PlainUS
                ClockImage = My.Resources.FlagPlainUs
        End Select
    End Sub

    ''' <summary>
    ''' SelectedIndexChanged fires for both code and user changes. This keeps the browse button's
    ''' enabled state in step with the list even when the selection is set in code, and it loads no
    ''' image.
    ''' </summary>
    Private Sub ImageComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ImageComboBox.SelectedIndexChanged
        Dim selectedImageType As ImageType = CType(ImageComboBox.SelectedItem, Integer)
        ImageButton.Enabled = (selectedImageType = ImageType.Custom)
    End Sub

    ''' <summary>
    ''' The file dialog opens in the user's Pictures folder with a blank file name each time. On
    ''' Cancel, ClockImage keeps its previous value.
    ''' </summary>
    Private Sub ImageButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ImageButton.Click
        OpenFileDialog1.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyPictures
        OpenFileDialog1.FileName = String.Empty
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            ' Image.FromFile keeps the file open for as long as the loaded image exists.
            ClockImage = Image.FromFile(OpenFileDialog1.FileName)
        End If
    End Sub

#End Region

#Region "Clock Painting"

#Region "Colors"

    ''' <summary>
    ''' The big-marker color is taken from the button's BackColor, which the shared click handler
    ''' sets. The Initialized check skips the loop until Clock1 has built its marker collections, so
    ''' an earlier change does not reach the markers.
    ''' </summary>
    Private Sub BigMarkersColorButton_BackColorChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BigMarkersColorButton.BackColorChanged
        If Clock1.Initialized Then
            Dim markerColor As Color = BigMarkersColorButton.BackColor
            For Each marker As AnalogClock.Marker In Clock1.BigMarkers
                marker.Color = markerColor
            Next
        End If
    End Sub

    ''' <summary>
    ''' Hand and center colors go straight to single parts of Clock1, with no Initialized check like
    ''' the one used for the marker and symbol loops.
    ''' </summary>
    Private Sub SecondColorButton_BackColorChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SecondColorButton.BackColorChanged
        Clock1.SecondHand.Color = SecondColorButton.BackColor
    End Sub

    Private Sub MinuteColorButton_BackColorChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MinuteColorButton.BackColorChanged
        Clock1.MinuteHand.Color = MinuteColorButton.BackColor
    End Sub

    Private Sub HourColorButton_BackColorChanged(ByVal sender As Object, ByVal e As EventArgs) Handles HourColorButton.BackColorChanged
        Clock1.HourHand.Color = HourColorButton.BackColor
    End Sub

    Private Sub CenterColorButton_BackColorChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CenterColorButton.BackColorChanged
        Clock1.CenterPoint.Color = CenterColorButton.BackColor
    End Sub

    ''' <summary>
    ''' Every symbol gets the same color. This happens only once Clock1 is initialized.
    ''' </summary>
    Private Sub SymbolsColorButton_BackColorChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SymbolsColorButton.BackColorChanged
        If Clock1.Initialized Then
            Dim symbolColor As Color = SymbolsColorButton.BackColor
            For Each symbol As AnalogClock.Symbol In Clock1.Symbols
                symbol.Color = symbolColor
            Next
        End If
    End Sub

    ''' <summary>
    ''' One click handler serves every color button. The color dialog opens on the button's current
    ''' color. Only on OK is the new color written back to the button.
    ''' </summary>
    Private Sub ButtonsBackColor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles _
        SymbolsHighlightColorButton.Click, SymbolsColorButton.Click, _
        SmallMarkersHighlightColorButton.Click, SmallMarkersColorButton.Click, _
        SecondHighlightColorButton.Click, SecondColorButton.Click, _
        MinuteHighlightColorButton.Click, MinuteColorButton.Click, _
        HourHighlightColorButton.Click, HourColorButton.Click, _
        DigitalTimeColorButton.Click, CenterHighlightColorButton.Click, _
        CenterColorButton.Click, BigMarkersHighlightColorButton.Click, _
        BigMarkersColorButton.Click, BackgroundTimeColorButton.Click

        Dim colorButton As Control = DirectCast(sender, Control)
        ' Seeding the dialog with the current BackColor makes the color already in use the
        ' starting point.
        ColorDialog1.Color = colorButton.BackColor

        If ColorDialog1.ShowDialog() = DialogResult.OK Then
            ' This assignment raises the button's BackColorChanged event, and that handler is what
            ' carries the color to Clock1 or to a highlight-color property. On Cancel, nothing
            ' changes.
            colorButton.BackColor = ColorDialog1.Color
        End If
    End Sub

#End Region

#Region "Hands"

    ''' <summary>
    ''' One style is applied to the hour, minute and second hands together. There is no separate
    ''' style per hand.
    ''' </summary>
    Private Sub HandsStyleComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles HandsStyleComboBox.SelectedIndexChanged
        Dim selectedStyle As AnalogClock.HandStyle = DirectCast(HandsStyleComboBox.SelectedItem, AnalogClock.HandStyle)
        Clock1.HourHand.Style = selectedStyle
        Clock1.MinuteHand.Style = selectedStyle
        Clock1.SecondHand.Style = selectedStyle
    End Sub

    Private Sub CenterStyleComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CenterStyleComboBox.SelectedIndexChanged
        Clock1.CenterPoint.Style = DirectCast(CenterStyleComboBox.SelectedItem, AnalogClock.CenterStyle)
    End Sub

    ''' <summary>
    ''' The background time is drawn in the SymbolsPainted handler, which reads this check box. A
    ''' repaint is therefore enough to show or hide it.
    ''' </summary>
    Private Sub BackgroundTimeCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BackgroundTimeCheckBox.CheckedChanged
        ' The color button is enabled only while the background time is shown.
        BackgroundTimeColorButton.Enabled = BackgroundTimeCheckBox.Checked
        Clock1.Refresh()
    End Sub

    ''' <summary>
    ''' Unchecking hides every big marker directly. Checking assigns BigMarkersView from its own
    ''' backing field _bigMarkersView, which runs the property setter again with the stored view
    ''' instead of setting each marker visible.
    ''' </summary>
    Private Sub BigMarkersVisibleCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BigMarkersVisibleCheckBox.CheckedChanged
        If BigMarkersVisibleCheckBox.Checked Then
            BigMarkersView = _bigMarkersView
        Else
            If Clock1.Initialized Then
                For Each marker As AnalogClock.Marker In Clock1.BigMarkers
                    marker.Visible = False
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Small markers have no view setting, so this check box alone sets the visibility of every
    ''' small marker, once Clock1 is initialized.
    ''' </summary>
    Private Sub SmallMarkersVisibleCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SmallMarkersVisibleCheckBox.CheckedChanged
        If Clock1.Initialized Then
            Dim smallMarkersVisible As Boolean = SmallMarkersVisibleCheckBox.Checked
            For Each marker As AnalogClock.Marker In Clock1.SmallMarkers
                marker.Visible = smallMarkersVisible
            Next
        End If
    End Sub

#End Region

#End Region

#End Region

#End Region

#Region "Buttons"

    Private Sub ResetButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ResetButton.Click
        SetValues()
    End Sub


    ''' <summary>
    ''' The target address is stored in _uri and DialogResult is set to Yes. On a form shown with
    ''' ShowDialog this closes the dialog, and Yes tells this exit apart from OK and Cancel.
    ''' </summary>
    Private Sub MoreMSComponentsButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles MoreMSComponentsButton.Click
        _uri = My.Resources.MSDownloads
        Me.DialogResult = DialogResult.Yes
    End Sub

#End Region

    Private Sub SecondHandVisibleCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SecondHandVisibleCheckBox.CheckedChanged
        ' The second hand is the only hand that can be hidden from this dialog.
        Clock1.SecondHand.Visible = SecondHandVisibleCheckBox.Checked
    End Sub

    Private Sub HourWidthUpDown_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles HourWidthUpDown.ValueChanged
        ' Widths pass through unchanged as Single, so 3 in the box becomes a width of 3.0.
        Clock1.HourHand.Width = Convert.ToSingle(HourWidthUpDown.Value)
    End Sub

    Private Sub MinuteWidthUpDown_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MinuteWidthUpDown.ValueChanged
        Clock1.MinuteHand.Width = Convert.ToSingle(MinuteWidthUpDown.Value)
    End Sub

    Private Sub SecondWidthUpDown_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SecondWidthUpDown.ValueChanged
        Clock1.SecondHand.Width = Convert.ToSingle(SecondWidthUpDown.Value)
    End Sub

    Private Sub HourLengthUpDown_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles HourLengthUpDown.ValueChanged
        ' Lengths are entered as percentages and stored as fractions. The division is done in
        ' Decimal before converting, so 75 in the box becomes a RelativeRadius of 0.75.
        Clock1.HourHand.RelativeRadius = Convert.ToSingle(HourLengthUpDown.Value / 100D)
    End Sub

    Private Sub MinuteLengthUpDown_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MinuteLengthUpDown.ValueChanged
        ' Same percent-to-fraction step for the minute hand, so 90 becomes 0.9.
        Clock1.MinuteHand.RelativeRadius = Convert.ToSingle(MinuteLengthUpDown.Value / 100D)
    End Sub

    Private Sub SecondLengthUpDown_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SecondLengthUpDown.ValueChanged
        Clock1.SecondHand.RelativeRadius = Convert.ToSingle(SecondLengthUpDown.Value / 100D)
    End Sub

    ''' <summary>
    ''' One tail length is shared by all three hands. The hour hand receives the value, and the
    ''' minute and second hands copy it from the hour hand.
    ''' </summary>
    Private Sub HandsTailLengthUpDown_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles HandsTailLengthUpDown.ValueChanged
        ' A non-zero entry is scaled like the lengths, so 20 becomes 0.2. A zero entry is
        ' converted as it is, which also gives 0.0.
        If HandsTailLengthUpDown.Value <> 0 Then
            Clock1.HourHand.TailRelativeRadius = Convert.ToSingle(HandsTailLengthUpDown.Value / 100D)
        Else
            Clock1.HourHand.TailRelativeRadius = Convert.ToSingle(HandsTailLengthUpDown.Value)
        End If
        Clock1.MinuteHand.TailRelativeRadius = Clock1.HourHand.TailRelativeRadius
        Clock1.SecondHand.TailRelativeRadius = Clock1.HourHand.TailRelativeRadius
    End Sub

    Private Sub BigMarkersWidthUpDown_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BigMarkersWidthUpDown.ValueChanged
        ' Every big marker gets the same width, unscaled. This happens only after Clock1 is
        ' initialized.
        If Clock1.Initialized Then
            Dim markerWidth As Single = Convert.ToSingle(BigMarkersWidthUpDown.Value)
            For Each marker As AnalogClock.Marker In Clock1.BigMarkers
                marker.Width = markerWidth
            Next
        End If
    End Sub

    Private Sub BigMarkersLengthUpDown_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BigMarkersLengthUpDown.ValueChanged
        If Clock1.Initialized Then
            ' Marker lengths use the percent-to-fraction step, so 10 becomes 0.1 on every big
            ' marker.
            Dim relativeLength As Single = Convert.ToSingle(BigMarkersLengthUpDown.Value / 100D)
            For Each marker As AnalogClock.Marker In Clock1.BigMarkers
                marker.RelativeLength = relativeLength
            Next
        End If
    End Sub

    Private Sub BigMarkersRadiusUpDown_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BigMarkersRadiusUpDown.ValueChanged
        If Clock1.Initialized Then
            ' The marker radius is also a percentage, so 85 places every big marker at a
            ' RelativeRadius of 0.85.
            Dim relativeRadius As Single = Convert.ToSingle(BigMarkersRadiusUpDown.Value / 100D)
            For Each marker As AnalogClock.Marker In Clock1.BigMarkers
                marker.RelativeRadius = relativeRadius
            Next
        End If
    End Sub

    Private Sub BigMarkersStyleComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BigMarkersStyleComboBox.SelectedIndexChanged
        ' An empty selection, such as while the list is being filled, leaves the markers' style
        ' unchanged.
        If Clock1.Initialized AndAlso BigMarkersStyleComboBox.SelectedItem IsNot Nothing Then
            Dim selectedStyle As AnalogClock.MarkerStyle = DirectCast(BigMarkersStyleComboBox.SelectedItem, AnalogClock.MarkerStyle)
            For Each marker As AnalogClock.Marker In Clock1.BigMarkers
                marker.Style = selectedStyle
            Next
        End If
    End Sub

    Private Sub BigMarkersViewComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BigMarkersViewComboBox.SelectedIndexChanged
        ' The chosen view goes through the BigMarkersView property. An empty selection is ignored,
        ' so the current view stays in place.
        If Not BigMarkersViewComboBox.SelectedItem Is Nothing Then
            BigMarkersView = DirectCast(BigMarkersViewComboBox.SelectedItem, BigMarkerView)
        End If
    End Sub

    ''' <summary>
    ''' The small-marker handlers mirror the big-marker ones. Each change is copied to every marker
    ''' in Clock1.SmallMarkers, and only after initialization.
    ''' </summary>
    Private Sub SmallMarkersColorButton_BackColorChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SmallMarkersColorButton.BackColorChanged
        If Clock1.Initialized Then
            Dim markerColor As Color = SmallMarkersColorButton.BackColor
            For Each marker As AnalogClock.Marker In Clock1.SmallMarkers
                marker.Color = markerColor
            Next
        End If
    End Sub

    Private Sub SmallMarkersWidthUpDown_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SmallMarkersWidthUpDown.ValueChanged
        If Clock1.Initialized Then
            Dim markerWidth As Single = Convert.ToSingle(SmallMarkersWidthUpDown.Value)
            For Each marker As AnalogClock.Marker In Clock1.SmallMarkers
                marker.Width = markerWidth
            Next
        End If
    End Sub

    Private Sub SmallMarkersLengthUpDown_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SmallMarkersLengthUpDown.ValueChanged
        If Clock1.Initialized Then
            ' Percent to fraction, so 30 becomes 0.3 for every small marker's length.
            Dim relativeLength As Single = Convert.ToSingle(SmallMarkersLengthUpDown.Value / 100D)
            For Each marker As AnalogClock.Marker In Clock1.SmallMarkers
                marker.RelativeLength = relativeLength
            Next
        End If
    End Sub

    Private Sub SmallMarkersRadiusUpDown_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SmallMarkersRadiusUpDown.ValueChanged
        If Clock1.Initialized Then
            ' Percent to fraction, so 95 becomes a RelativeRadius of 0.95 for every small marker.
            Dim relativeRadius As Single = Convert.ToSingle(SmallMarkersRadiusUpDown.Value / 100D)
            For Each marker As AnalogClock.Marker In Clock1.SmallMarkers
                marker.RelativeRadius = relativeRadius
            Next
        End If
    End Sub

    Private Sub SmallMarkersStyleComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SmallMarkersStyleComboBox.SelectedIndexChanged
        ' Same guard as the big-marker style: nothing selected or not yet initialized means no
        ' change.
        If Clock1.Initialized AndAlso SmallMarkersStyleComboBox.SelectedItem IsNot Nothing Then
            Dim selectedStyle As AnalogClock.MarkerStyle = DirectCast(SmallMarkersStyleComboBox.SelectedItem, AnalogClock.MarkerStyle)
            For Each marker As AnalogClock.Marker In Clock1.SmallMarkers
                marker.Style = selectedStyle
            Next
        End If
    End Sub

    Private Sub CenterRadiusUpDown_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CenterRadiusUpDown.ValueChanged
        ' The center radius is also a percentage, so 5 becomes 0.05.
        Clock1.CenterPoint.RelativeRadius = Convert.ToSingle(CenterRadiusUpDown.Value / 100D)
    End Sub

    Private Sub ClockSizeUpDown_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ClockSizeUpDown.ValueChanged
        ' Convert.ToInt32 on a Decimal rounds to the nearest whole number, with ties going to the
        ' even number.
        ClockSize = Convert.ToInt32(ClockSizeUpDown.Value)
    End Sub

    Private Sub BackgroundTimeFontButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BackgroundTimeFontButton.Click
        ' The font dialog opens on the current background-time font. Only OK replaces it.
        FontDialog1.Font = BackgroundTimeFont
        If FontDialog1.ShowDialog(Me) = DialogResult.OK Then
            BackgroundTimeFont = FontDialog1.Font
        End If
    End Sub

    ''' <summary>
    ''' Pressing Enter in any of the listed numeric boxes, or in the alarm interval picker, moves
    ''' focus to the OK button. When a NumericUpDown loses focus, its typed text is committed to
    ''' Value, so that box's value-changed handler runs.
    ''' </summary>
    Private Sub UpDowns_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles _
        SmallMarkersWidthUpDown.KeyDown, SmallMarkersRadiusUpDown.KeyDown, SmallMarkersLengthUpDown.KeyDown, _
        SecondWidthUpDown.KeyDown, SecondLengthUpDown.KeyDown, ClockSizeUpDown.KeyDown, _
        MinuteWidthUpDown.KeyDown, MinuteLengthUpDown.KeyDown, LocationYUpDown.KeyDown, _
        LocationXUpDown.KeyDown, HourWidthUpDown.KeyDown, HourLengthUpDown.KeyDown, _
        HandsTailLengthUpDown.KeyDown, ClockTransparencyUpDown.KeyDown, CenterRadiusUpDown.KeyDown, _
        BigMarkersWidthUpDown.KeyDown, BigMarkersRadiusUpDown.KeyDown, BigMarkersLengthUpDown.KeyDown, _
        BackgroundTimeOffsetYUpDown.KeyDown, BackgroundTimeOffsetXUpDown.KeyDown, AlarmIntervalPicker.KeyDown, _
        SymbolsOffsetYUpDown.KeyDown, SymbolsOffsetXUpDown.KeyDown, SymbolsRadiusUpDown.KeyDown

        If e.KeyCode = Keys.Enter Then OK_Button.Focus()
    End Sub


    Private Sub BackgroundTimeOffsetXUpDown_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BackgroundTimeOffsetXUpDown.ValueChanged
        ' The offsets are read inside Clock1_SymbolsPainted, so a repaint is all that is needed to
        ' move the text.
        Clock1.Refresh()
    End Sub

    Private Sub BackgroundTimeOffsetYUpDown_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BackgroundTimeOffsetYUpDown.ValueChanged
        Clock1.Refresh()
    End Sub

    Private Sub SymbolsFontButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SymbolsFontButton.Click
        ' The symbols font follows the same pattern: the dialog starts on the current font, and
        ' only OK applies a new one.
        FontDialog1.Font = SymbolsFont
        If FontDialog1.ShowDialog(Me) = DialogResult.OK Then
            SymbolsFont = FontDialog1.Font
        End If
    End Sub

    Private Sub SymbolsOffsetXUpDown_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SymbolsOffsetXUpDown.ValueChanged
        ' Each offset box rebuilds the whole point from both boxes, so a change to either one
        ' gives the full current offset. For example, X 4 and Y -2 give (4, -2).
        SymbolsOffset = New Point(Convert.ToInt32(SymbolsOffsetXUpDown.Value), Convert.ToInt32(SymbolsOffsetYUpDown.Value))
    End Sub

    Private Sub SymbolsOffsetYUpDown_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SymbolsOffsetYUpDown.ValueChanged
        SymbolsOffset = New Point(Convert.ToInt32(SymbolsOffsetXUpDown.Value), Convert.ToInt32(SymbolsOffsetYUpDown.Value))
    End Sub

    ''' <summary>
    ''' Unchecking hides every symbol. Checking assigns SymbolsView from _symbolsView, running the
    ''' property setter again with the stored view instead of showing every symbol.
    ''' </summary>
    Private Sub SymbolsVisibleCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SymbolsVisibleCheckBox.CheckedChanged
        If SymbolsVisibleCheckBox.Checked Then
            SymbolsView = _symbolsView
        Else
            If Clock1.Initialized Then
                For Each symbol As AnalogClock.Symbol In Clock1.Symbols
                    symbol.Visible = False
                Next
            End If
        End If
    End Sub

    Private Sub SymbolsUpRightCheckBox_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SymbolsUpRightCheckBox.CheckedChanged
        If Clock1.Initialized Then
            ' The upright flag is the same for every symbol. It is applied only once Clock1 is
            ' initialized.
            Dim symbolsUpRight As Boolean = SymbolsUpRightCheckBox.Checked
            For Each symbol As AnalogClock.Symbol In Clock1.Symbols
                symbol.Upright = symbolsUpRight
            Next
        End If
    End Sub

    Private Sub SymbolsRadiusUpDown_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SymbolsRadiusUpDown.ValueChanged
        If Clock1.Initialized Then
            ' The symbol radius is a percentage, so 70 becomes a RelativeRadius of 0.7 on every
            ' symbol.
            Dim relativeRadius As Single = Convert.ToSingle(SymbolsRadiusUpDown.Value / 100D)
            For Each symbol As AnalogClock.Symbol In Clock1.Symbols
                symbol.RelativeRadius = relativeRadius
            Next
        End If
    End Sub

    Private Sub SymbolsStyleComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SymbolsStyleComboBox.SelectedIndexChanged
        ' Nothing selected, or an uninitialized clock, leaves the symbols' style unchanged.
        If Clock1.Initialized AndAlso SymbolsStyleComboBox.SelectedItem IsNot Nothing Then
            Dim selectedStyle As AnalogClock.SymbolStyle = DirectCast(SymbolsStyleComboBox.SelectedItem, AnalogClock.SymbolStyle)
            For Each symbol As AnalogClock.Symbol In Clock1.Symbols
                symbol.Style = selectedStyle
            Next
        End If
    End Sub

    Private Sub SymbolsViewComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SymbolsViewComboBox.SelectedIndexChanged
        ' The view goes through the SymbolsView property. An empty selection is ignored.
        If Not SymbolsViewComboBox.SelectedItem Is Nothing Then
            SymbolsView = DirectCast(SymbolsViewComboBox.SelectedItem, SymbolView)
        End If
    End Sub

    Private Sub AgentCharactersGroupBox_EnabledChanged(ByVal sender As Object, ByVal e As EventArgs) Handles AgentCharactersGroupBox.EnabledChanged
        ' The date-time and notify groups follow the enabled state of the characters group, so
        ' disabling that group turns all three off together.
        AgentDateTimeGroupBox.Enabled = AgentCharactersGroupBox.Enabled
        AgentNotifyGroupBox.Enabled = AgentCharactersGroupBox.Enabled
    End Sub

    Private Sub CheckUpdateButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CheckUpdateButton.Click
        ' Same exit path as the downloads button, but with a different address in _uri.
        _uri = My.Resources.UpdatesLink
        Me.DialogResult = DialogResult.Yes
    End Sub

    Private Sub HourHighlightColorButton_BackColorChanged(ByVal sender As Object, ByVal e As EventArgs) Handles HourHighlightColorButton.BackColorChanged
        ' Highlight colors are stored only in dialog properties. Unlike the normal colors, these
        ' handlers do not push them onto Clock1.
        HourHighlightColor = HourHighlightColorButton.BackColor
    End Sub

    Private Sub SecondHighlightColorButton_BackColorChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SecondHighlightColorButton.BackColorChanged
        SecondHighlightColor = SecondHighlightColorButton.BackColor
    End Sub

    Private Sub MinuteHighlightColorButton_BackColorChanged(ByVal sender As Object, ByVal e As EventArgs) Handles MinuteHighlightColorButton.BackColorChanged
        MinuteHighlightColor = MinuteHighlightColorButton.BackColor
    End Sub

    Private Sub BigMarkersHighlightColorButton_BackColorChanged(ByVal sender As Object, ByVal e As EventArgs) Handles BigMarkersHighlightColorButton.BackColorChanged
        BigMarkersHighlightColor = BigMarkersHighlightColorButton.BackColor
    End Sub

    Private Sub SmallMarkersHighlightColorButton_BackColorChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SmallMarkersHighlightColorButton.BackColorChanged
        SmallMarkersHighlightColor = SmallMarkersHighlightColorButton.BackColor
    End Sub

    Private Sub SymbolsHighlightColorButton_BackColorChanged(ByVal sender As Object, ByVal e As EventArgs) Handles SymbolsHighlightColorButton.BackColorChanged
        SymbolsHighlightColor = SymbolsHighlightColorButton.BackColor
    End Sub

    Private Sub CenterHighlightColorButton_BackColorChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CenterHighlightColorButton.BackColorChanged
        CenterHighlightColor = CenterHighlightColorButton.BackColor
    End Sub

    ''' <summary>
    ''' One handler serves every hotkey button. It finds the clicked button's row in
    ''' HotkeyTableLayoutPanel and expects that row to hold the caption in column 0 and an HKLabel
    ''' in column 1. If the layout differs, the DirectCast fails or the caption lookup returns
    ''' Nothing.
    ''' </summary>
    Private Sub HKButtons_Click(ByVal sender As Object, ByVal e As EventArgs) Handles _
        SendBackHKButton.Click, EventsHKButton.Click, CalendarHKButton.Click, _
        ToFrontHKButton.Click, TimeZoneHKButton.Click, StopwatchHKButton.Click, _
        SayDateHKButton.Click, OptionsHKButton.Click, AlwaysTopHKButton.Click

        Dim cell As TableLayoutPanelCellPosition = HotkeyTableLayoutPanel.GetPositionFromControl(DirectCast(sender, Control))
        Dim caption As Control = HotkeyTableLayoutPanel.GetControlFromPosition(0, cell.Row)
        Dim hotkeyLabel As HKLabel = DirectCast(HotkeyTableLayoutPanel.GetControlFromPosition(1, cell.Row), HKLabel)
        ' The dialog title combines a fixed prefix with the row's caption. The dialog starts with
        ' the label's current hotkey.
        Dim dialog As New HotkeyDialog() With _
            {.Text = "Hotkey - " + caption.Text, _
             .Hotkey = hotkeyLabel.Hotkey}
        If dialog.ShowDialog(Me) = DialogResult.OK Then
            ' Only OK writes the new hotkey back to the label. Cancel leaves it unchanged.
            hotkeyLabel.Hotkey = dialog.Hotkey
        End If
        ' A form shown with ShowDialog is not disposed when it closes, so it is released here
        ' after use.
        dialog.Dispose()
    End Sub


#Region "Clock details"


    ''' <summary>
    ''' Draws the clock's current time as short-time text, centered on the clock's pivot point and
    ''' shifted by BackgroundTimeOffset. It runs whenever Clock1 has finished painting its symbols,
    ''' so any refresh picks up new settings.
    ''' </summary>
    Private Sub Clock1_SymbolsPainted(ByVal sender As Object, ByVal e As PaintEventArgs) Handles Clock1.SymbolsPainted
        If BackgroundTimeCheckBox.Checked Then
            Dim offset As PointF = BackgroundTimeOffset
            ' The text is measured with the typographic format so that centering uses the text's
            ' own box. For example, a pivot of (100, 100), text 40 by 20 and an offset of (0, 10)
            ' give X = 0 + 100 - 20 = 80 and Y = 10 + 100 - 10 = 100 for the top-left corner.
            Dim textSize As SizeF = e.Graphics.MeasureString(Clock1.Value.ToShortTimeString(), _backgroundTimeFont, New PointF(0.0F, 0.0F), StringFormat.GenericTypographic)
            offset.X += Clock1.CenterPoint.PivotalPoint.X - (textSize.Width / 2.0F)
            offset.Y += Clock1.CenterPoint.PivotalPoint.Y - (textSize.Height / 2.0F)
            ' The text color is read from the background time color button each time, so a new
            ' color appears on the next repaint. The brush is disposed after drawing.
            Dim textBrush As New SolidBrush(BackgroundTimeColorButton.BackColor)
            e.Graphics.DrawString(Clock1.Value.ToShortTimeString(), _backgroundTimeFont, textBrush, offset)
            textBrush.Dispose()
        End If
    End Sub

#End Region


    ''' <summary>
    ''' Chooses the fill brush for the center point from _centerDrawingBrush, using the center's
    ''' Color and a second color stored in its Tag. For a solid brush, or any value not listed,
    ''' e.Brush is left unchanged.
    ''' </summary>
    Private Sub Clock1_CenterPointPainting(ByVal sender As Object, ByVal e As AnalogClock.PaintEventArgs) Handles Clock1.CenterPointPainting

        ' The sender is the clock's center element, which supplies the path, the colors and the
        ' pivot point.
        Dim centerElement As AnalogClock.Center = DirectCast(sender, AnalogClock.Center)

        ' A path with two points or fewer has no area to fill, so no brush is built.
        If centerElement.Path.PointCount <= 2 Then Return

        Select Case _centerDrawingBrush
            Case DrawingBrush.Gradient
                ' Gradient: the Tag color sits at the pivot point and fades to Color at the edge
                ' of the path.
                Dim pathBrush As New PathGradientBrush(centerElement.Path)
                pathBrush.CenterColor = CType(centerElement.Tag, Color)
                pathBrush.SurroundColors = New Color() {centerElement.Color}
                pathBrush.CenterPoint = centerElement.PivotalPoint
                e.Brush = pathBrush
                pathBrush.Dispose()
            Case DrawingBrush.Hatch
                Dim style As HatchStyle = HatchStyle.Horizontal
                ' The mode list may hold gradient modes, hatch styles or nothing, depending on the
                ' last brush chosen. The type check therefore guards the cast, and Horizontal is
                ' used otherwise.
                If Not CenterBrushModeComboBox.SelectedItem Is Nothing AndAlso _
                   CenterBrushModeComboBox.SelectedItem.GetType() Is GetType(HatchStyle) Then
                    style = CType(CenterBrushModeComboBox.SelectedItem, HatchStyle)
                End If
                ' Color draws the hatch lines and the Tag color fills the space behind them.
                Dim patternBrush As New HatchBrush(style, centerElement.Color, _
                                                   CType(centerElement.Tag, Color))
                e.Brush = patternBrush
                patternBrush.Dispose()
            Case DrawingBrush.Linear
                Dim brushMode As LinearGradientMode = LinearGradientMode.Horizontal
                ' Same guard as for the hatch case. Only a LinearGradientMode selection is used,
                ' and the default is Horizontal.
                If Not CenterBrushModeComboBox.SelectedItem Is Nothing AndAlso _
                   CenterBrushModeComboBox.SelectedItem.GetType() Is GetType(LinearGradientMode) Then
                    brushMode = CType(CenterBrushModeComboBox.SelectedItem, LinearGradientMode)
                End If
                Dim bounds As RectangleF = centerElement.Path.GetBounds()
                ' The gradient runs from Color to the Tag color across the path's bounding box, in
                ' the chosen direction.
                Dim linearBrush As New LinearGradientBrush(bounds, centerElement.Color, _
                                                           CType(centerElement.Tag, Color), brushMode)
                e.Brush = linearBrush
                linearBrush.Dispose()
        End Select

    End Sub

End Class
