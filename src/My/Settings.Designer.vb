Option Strict On
Option Explicit On


Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "9.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                
#If _MyType = "WindowsForms" Then
               If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Sweep")>  _
        Public Property HandsMotion() As Global.AnalogClock.HandMotion
            Get
                Return CType(Me("HandsMotion"),Global.AnalogClock.HandMotion)
            End Get
            Set
                Me("HandsMotion") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property ClockLocation() As Global.System.Drawing.Point
            Get
                Return CType(Me("ClockLocation"),Global.System.Drawing.Point)
            End Get
            Set
                Me("ClockLocation") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Merlin")>  _
        Public Property Agent() As String
            Get
                Return CType(Me("Agent"),String)
            End Get
            Set
                Me("Agent") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property ClockImageType() As Integer
            Get
                Return CType(Me("ClockImageType"),Integer)
            End Get
            Set
                Me("ClockImageType") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Red")>  _
        Public Property HourColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("HourColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("HourColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 192, 0")>  _
        Public Property MinuteColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("MinuteColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("MinuteColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("White")>  _
        Public Property SecondColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("SecondColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("SecondColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property BigMarkersColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("BigMarkersColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("BigMarkersColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Regular")>  _
        Public Property HandsStyle() As Global.AnalogClock.HandStyle
            Get
                Return CType(Me("HandsStyle"),Global.AnalogClock.HandStyle)
            End Get
            Set
                Me("HandsStyle") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property BackgroundTimeVisible() As Boolean
            Get
                Return CType(Me("BackgroundTimeVisible"),Boolean)
            End Get
            Set
                Me("BackgroundTimeVisible") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property BackgroundTimeColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("BackgroundTimeColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("BackgroundTimeColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property BigMarkersVisible() As Boolean
            Get
                Return CType(Me("BigMarkersVisible"),Boolean)
            End Get
            Set
                Me("BigMarkersVisible") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property SmallMarkersVisible() As Boolean
            Get
                Return CType(Me("SmallMarkersVisible"),Boolean)
            End Get
            Set
                Me("SmallMarkersVisible") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Provider=Microsoft.Jet.OLEDB.4.0; Data Source=|DataDirectory|\ClockDB.mdb;")>  _
        Public ReadOnly Property ClockDBConnectionString() As String
            Get
                Return CType(Me("ClockDBConnectionString"),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property CenterColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("CenterColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("CenterColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property HandsDrawingBrush() As Integer
            Get
                Return CType(Me("HandsDrawingBrush"),Integer)
            End Get
            Set
                Me("HandsDrawingBrush") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property SecondHandVisible() As Boolean
            Get
                Return CType(Me("SecondHandVisible"),Boolean)
            End Get
            Set
                Me("SecondHandVisible") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property AlwaysOnTop() As Boolean
            Get
                Return CType(Me("AlwaysOnTop"),Boolean)
            End Get
            Set
                Me("AlwaysOnTop") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("00:30:00")>  _
        Public Property AlarmInterval() As Global.System.TimeSpan
            Get
                Return CType(Me("AlarmInterval"),Global.System.TimeSpan)
            End Get
            Set
                Me("AlarmInterval") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("White")>  _
        Public Property HourHighlightColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("HourHighlightColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("HourHighlightColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("White")>  _
        Public Property MinuteHighlightColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("MinuteHighlightColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("MinuteHighlightColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property SecondHighlightColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("SecondHighlightColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("SecondHighlightColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("White")>  _
        Public Property CenterHighlightColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("CenterHighlightColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("CenterHighlightColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("White")>  _
        Public Property BigMarkersHighlightColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("BigMarkersHighlightColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("BigMarkersHighlightColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("8")>  _
        Public Property HourWidth() As Single
            Get
                Return CType(Me("HourWidth"),Single)
            End Get
            Set
                Me("HourWidth") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("8")>  _
        Public Property MinuteWidth() As Single
            Get
                Return CType(Me("MinuteWidth"),Single)
            End Get
            Set
                Me("MinuteWidth") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2")>  _
        Public Property SecondWidth() As Single
            Get
                Return CType(Me("SecondWidth"),Single)
            End Get
            Set
                Me("SecondWidth") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("4")>  _
        Public Property BigMarkersWidth() As Single
            Get
                Return CType(Me("BigMarkersWidth"),Single)
            End Get
            Set
                Me("BigMarkersWidth") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.04")>  _
        Public Property CenterRadius() As Single
            Get
                Return CType(Me("CenterRadius"),Single)
            End Get
            Set
                Me("CenterRadius") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.72")>  _
        Public Property HourLength() As Single
            Get
                Return CType(Me("HourLength"),Single)
            End Get
            Set
                Me("HourLength") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.86")>  _
        Public Property MinuteLength() As Single
            Get
                Return CType(Me("MinuteLength"),Single)
            End Get
            Set
                Me("MinuteLength") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.96")>  _
        Public Property SecondLength() As Single
            Get
                Return CType(Me("SecondLength"),Single)
            End Get
            Set
                Me("SecondLength") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.25")>  _
        Public Property HandsTailLength() As Single
            Get
                Return CType(Me("HandsTailLength"),Single)
            End Get
            Set
                Me("HandsTailLength") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.075")>  _
        Public Property BigMarkersLength() As Single
            Get
                Return CType(Me("BigMarkersLength"),Single)
            End Get
            Set
                Me("BigMarkersLength") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property BigMarkersRadius() As Single
            Get
                Return CType(Me("BigMarkersRadius"),Single)
            End Get
            Set
                Me("BigMarkersRadius") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.8")>  _
        Public Property SymbolsRadius() As Single
            Get
                Return CType(Me("SymbolsRadius"),Single)
            End Get
            Set
                Me("SymbolsRadius") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1, 1")>  _
        Public Property SymbolsOffset() As Global.System.Drawing.Point
            Get
                Return CType(Me("SymbolsOffset"),Global.System.Drawing.Point)
            End Get
            Set
                Me("SymbolsOffset") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property BigMarkersView() As Integer
            Get
                Return CType(Me("BigMarkersView"),Integer)
            End Get
            Set
                Me("BigMarkersView") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Regular")>  _
        Public Property BigMarkersStyle() As Global.AnalogClock.MarkerStyle
            Get
                Return CType(Me("BigMarkersStyle"),Global.AnalogClock.MarkerStyle)
            End Get
            Set
                Me("BigMarkersStyle") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("150")>  _
        Public Property ClockSize() As Integer
            Get
                Return CType(Me("ClockSize"),Integer)
            End Get
            Set
                Me("ClockSize") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Microsoft Sans Serif, 8.25pt")>  _
        Public Property BackgroundTimeFont() As Global.System.Drawing.Font
            Get
                Return CType(Me("BackgroundTimeFont"),Global.System.Drawing.Font)
            End Get
            Set
                Me("BackgroundTimeFont") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 50")>  _
        Public Property BackgroundTimeOffset() As Global.System.Drawing.Point
            Get
                Return CType(Me("BackgroundTimeOffset"),Global.System.Drawing.Point)
            End Get
            Set
                Me("BackgroundTimeOffset") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property SmallMarkersColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("SmallMarkersColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("SmallMarkersColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("White")>  _
        Public Property SmallMarkersHighlightColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("SmallMarkersHighlightColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("SmallMarkersHighlightColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property SmallMarkersWidth() As Single
            Get
                Return CType(Me("SmallMarkersWidth"),Single)
            End Get
            Set
                Me("SmallMarkersWidth") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0.03")>  _
        Public Property SmallMarkersLength() As Single
            Get
                Return CType(Me("SmallMarkersLength"),Single)
            End Get
            Set
                Me("SmallMarkersLength") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property SmallMarkersRadius() As Single
            Get
                Return CType(Me("SmallMarkersRadius"),Single)
            End Get
            Set
                Me("SmallMarkersRadius") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Regular")>  _
        Public Property SmallMarkersStyle() As Global.AnalogClock.MarkerStyle
            Get
                Return CType(Me("SmallMarkersStyle"),Global.AnalogClock.MarkerStyle)
            End Get
            Set
                Me("SmallMarkersStyle") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property SymbolsView() As Integer
            Get
                Return CType(Me("SymbolsView"),Integer)
            End Get
            Set
                Me("SymbolsView") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Numeric")>  _
        Public Property SymbolsStyle() As Global.AnalogClock.SymbolStyle
            Get
                Return CType(Me("SymbolsStyle"),Global.AnalogClock.SymbolStyle)
            End Get
            Set
                Me("SymbolsStyle") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property SymbolsColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("SymbolsColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("SymbolsColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("White")>  _
        Public Property SymbolsHighlightColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("SymbolsHighlightColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("SymbolsHighlightColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Engravers MT, 9.75pt, style=Bold")>  _
        Public Property SymbolsFont() As Global.System.Drawing.Font
            Get
                Return CType(Me("SymbolsFont"),Global.System.Drawing.Font)
            End Get
            Set
                Me("SymbolsFont") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property SymbolsVisible() As Boolean
            Get
                Return CType(Me("SymbolsVisible"),Boolean)
            End Get
            Set
                Me("SymbolsVisible") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property SymbolsUpRight() As Boolean
            Get
                Return CType(Me("SymbolsUpRight"),Boolean)
            End Get
            Set
                Me("SymbolsUpRight") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2")>  _
        Public Property MarkersDrawingBrush() As Integer
            Get
                Return CType(Me("MarkersDrawingBrush"),Integer)
            End Get
            Set
                Me("MarkersDrawingBrush") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property CenterDrawingBrush() As Integer
            Get
                Return CType(Me("CenterDrawingBrush"),Integer)
            End Get
            Set
                Me("CenterDrawingBrush") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property SymbolsDrawingBrush() As Integer
            Get
                Return CType(Me("SymbolsDrawingBrush"),Integer)
            End Get
            Set
                Me("SymbolsDrawingBrush") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Lime")>  _
        Public Property DigitalTimeColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("DigitalTimeColor"),Global.System.Drawing.Color)
            End Get
            Set
                Me("DigitalTimeColor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property HandsBrushMode() As Integer
            Get
                Return CType(Me("HandsBrushMode"),Integer)
            End Get
            Set
                Me("HandsBrushMode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property MarkersBrushMode() As Integer
            Get
                Return CType(Me("MarkersBrushMode"),Integer)
            End Get
            Set
                Me("MarkersBrushMode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property SymbolsBrushMode() As Integer
            Get
                Return CType(Me("SymbolsBrushMode"),Integer)
            End Get
            Set
                Me("SymbolsBrushMode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property CenterBrushMode() As Integer
            Get
                Return CType(Me("CenterBrushMode"),Integer)
            End Get
            Set
                Me("CenterBrushMode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Today is")>  _
        Public Property TodayAgent() As String
            Get
                Return CType(Me("TodayAgent"),String)
            End Get
            Set
                Me("TodayAgent") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("; and the time is")>  _
        Public Property TimeAgent() As String
            Get
                Return CType(Me("TimeAgent"),String)
            End Get
            Set
                Me("TimeAgent") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("There is a scheduled event for")>  _
        Public Property OnceAgent() As String
            Get
                Return CType(Me("OnceAgent"),String)
            End Get
            Set
                Me("OnceAgent") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("There is a scheduled event at")>  _
        Public Property OthersAgent() As String
            Get
                Return CType(Me("OthersAgent"),String)
            End Get
            Set
                Me("OthersAgent") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("You can double click me to see the event.")>  _
        Public Property InfoAgent() As String
            Get
                Return CType(Me("InfoAgent"),String)
            End Get
            Set
                Me("InfoAgent") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property ClockTransparency() As Integer
            Get
                Return CType(Me("ClockTransparency"),Integer)
            End Get
            Set
                Me("ClockTransparency") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property ShowAgentBox() As Boolean
            Get
                Return CType(Me("ShowAgentBox"),Boolean)
            End Get
            Set
                Me("ShowAgentBox") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Regular")>  _
        Public Property CenterStyle() As Global.AnalogClock.CenterStyle
            Get
                Return CType(Me("CenterStyle"),Global.AnalogClock.CenterStyle)
            End Get
            Set
                Me("CenterStyle") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Ctrl+D")>  _
        Public Property HotkeySayTime() As Global.System.Windows.Forms.Keys
            Get
                Return CType(Me("HotkeySayTime"),Global.System.Windows.Forms.Keys)
            End Get
            Set
                Me("HotkeySayTime") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Ctrl+T")>  _
        Public Property HotkeyAlwaysOnTop() As Global.System.Windows.Forms.Keys
            Get
                Return CType(Me("HotkeyAlwaysOnTop"),Global.System.Windows.Forms.Keys)
            End Get
            Set
                Me("HotkeyAlwaysOnTop") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Ctrl+B")>  _
        Public Property HotkeySendBack() As Global.System.Windows.Forms.Keys
            Get
                Return CType(Me("HotkeySendBack"),Global.System.Windows.Forms.Keys)
            End Get
            Set
                Me("HotkeySendBack") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Ctrl+F")>  _
        Public Property HotkeyToFront() As Global.System.Windows.Forms.Keys
            Get
                Return CType(Me("HotkeyToFront"),Global.System.Windows.Forms.Keys)
            End Get
            Set
                Me("HotkeyToFront") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Ctrl+R")>  _
        Public Property HotkeyCalendar() As Global.System.Windows.Forms.Keys
            Get
                Return CType(Me("HotkeyCalendar"),Global.System.Windows.Forms.Keys)
            End Get
            Set
                Me("HotkeyCalendar") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Ctrl+E")>  _
        Public Property HotkeyEvents() As Global.System.Windows.Forms.Keys
            Get
                Return CType(Me("HotkeyEvents"),Global.System.Windows.Forms.Keys)
            End Get
            Set
                Me("HotkeyEvents") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Ctrl+S")>  _
        Public Property HotkeyStopwatch() As Global.System.Windows.Forms.Keys
            Get
                Return CType(Me("HotkeyStopwatch"),Global.System.Windows.Forms.Keys)
            End Get
            Set
                Me("HotkeyStopwatch") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Ctrl+Z")>  _
        Public Property HotkeyTimeZone() As Global.System.Windows.Forms.Keys
            Get
                Return CType(Me("HotkeyTimeZone"),Global.System.Windows.Forms.Keys)
            End Get
            Set
                Me("HotkeyTimeZone") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Ctrl+O")>  _
        Public Property HotkeyOptions() As Global.System.Windows.Forms.Keys
            Get
                Return CType(Me("HotkeyOptions"),Global.System.Windows.Forms.Keys)
            End Get
            Set
                Me("HotkeyOptions") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.DesktopAlarmClock.My.MySettings
            Get
                Return Global.DesktopAlarmClock.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
