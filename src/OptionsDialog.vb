' Designer-generated part of the options form that declares its five HKLabel controls and the
' brushes, views and font it keeps as private state.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class OptionsDialog
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these labels' events, and moves those handlers
    ''' whenever a field is reassigned.
    ''' </summary>
    Friend WithEvents CalendarHkLabel As HKLabel
    Friend WithEvents EventsHkLabel As HKLabel
    Friend WithEvents StopwatchHkLabel As HKLabel
    Friend WithEvents TimeZonesHkLabel As HKLabel
    Friend WithEvents OptionsHkLabel As HKLabel

#Region "PRIVATE VARIABLES"
    'the private variables for uri, brushes, views and fonts
    Private _uri As String
    ''' <summary>
    ''' These fields have no initializers, so each stays Nothing until assigned.
    ''' </summary>
    Private _handsDrawingBrush As DrawingBrush
    Private _markersDrawingBrush As DrawingBrush
    Private _symbolsDrawingBrush As DrawingBrush
    Private _centerDrawingBrush As DrawingBrush
    Private _bigMarkersView As BigMarkerView
    Private _backgroundTimeFont As Font
    Private _symbolsView As SymbolView

#End Region

End Class
