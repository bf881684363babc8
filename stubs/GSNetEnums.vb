' Stand-in for GraphicsServer.GSNet: the enumerations, with every spelling the forms use (same value, same meaning).
Namespace Global.GraphicsServer.GSNet.Charting
    ' Points: Scatter2D, Marker2D, Point, USER_INPUT_POINTS_2D. Lines: LineXY2D, XYPlot. Bars: Histogram.
    Public Enum ChartType
        Scatter2D = 0
        Marker2D = 0
        Point = 0
        USER_INPUT_POINTS_2D = 0
        LineXY2D = 1
        XYPlot = 1
        Histogram = 2
    End Enum
    ' Off and None hide the axis.
    Public Enum AxisMode
        [Default] = 0
        Auto = 0
        AUTOMATIC_SCALES = 0
        Major = 1
        MajorTick = 1
        Manual = 2
        MANUAL_SCALES = 2
        Linear = 3
        Logarithmic = 4
        Off = 5
        ' No ticks: the axis and its labels are still drawn.
        None = 6
    End Enum
    ' Near side (bottom for X, left for Y) or far side (top for X, right for Y).
    Public Enum AxisPositionType
        Near = 0
        Bottom = 0
        Left = 0
        Minimum = 0
        MinimumValue = 0
        Zero = 0
        AXIS_ORIGIN = 0
        FIXED_COORD = 0
        AxisCrossesAtUserValue = 0
        Far = 1
        Maximum = 1
        FIXED_COORD_OPPOSITE = 1
    End Enum
    Public Enum AxisScaleType
        Linear = 0
        DATA = 0
        Logarithmic = 1
        REVERSE = 2
    End Enum
    Public Enum TickMode
        TickNumberAuto = 0
        FromData = 1
        Fixed = 2
        MANUAL = 2
    End Enum
    Public Enum ButtonState
        Down = 1
        ButtonIsDown = 1
        Up = 2
        ButtonIsUp = 2
    End Enum
    Public Enum BackgroundType
        Solid = 0
        SolidColor = 0
        Gradient = 1
        GRADIENT_MODE = 1
        GradientAxial = 1
        GradientFromCenter = 1
        None = 2
    End Enum
    Public Enum BorderType
        None = 0
        Etched
        SimpleLine
        SimpleSolid
        SimpleInterior
    End Enum
    Public Enum EdgeEffectType
        Raised = 0
    End Enum
    Public Enum GSAnchorStyles
        [Default] = 0
        Top
        Bottom
        Left
        Right
        TopRight
        FillAll
        LeftRightBottomTop
        Left_Right_Top_Bottom
        Alignment_Left_HorizontalCenter_Vertical_Stretch
        Alignment_Right_HorizontalCenter_Vertical_TopOutside
        Alignment_Top_HorizontalCenter_Vertical_Outside
        Reserved_1
        Reserved_3
    End Enum
    Public Enum CoupleToEdge
        Top = 0
        TopEdge
        Left
        LeftEdge
        Middle
    End Enum
    Public Enum CoupleToObject
        Grid = 0
        GridMargin
        GridRectangle
        Legend
    End Enum
    Public Enum GradientType
        CENTER = 0
        FromCenter
        GradientFromBottomLeftCornerToTopRightCorner
        RectCenter
        SigmaBell
        UpDiagonal
        Vertical
    End Enum
    Public Enum LegendBoxMode
        Regular = 0
        ColorAndPalette
        FillAreaWithCustomSeriesSymbol
        Fixed
        SQUARE
    End Enum
    Public Enum MarkerFillType
        Color = 0
    End Enum
    ' Dot draws the points of a line chart's series without joining them.
    Public Enum MarkerType
        [Default] = 0
        Symbol
        Dot
        Bar
        LINE
        Rectangle
    End Enum
    Public Enum PaletteType
        DefaultPalette = 0
        AllColors
        All_1
        FocalLayer
        SHARED_MARKER_COLOR_AUTOMATIC
    End Enum
    Public Enum SymbolShape
        Circle = 0
        Ellipse
        cone
        Square
        Rectangle
        RoundedBox
        bar
        Diamond
        TRIANGLE
        Cross
    End Enum
    Public Enum ContextMenuItem
        None = 0
    End Enum
End Namespace
Namespace Global.GraphicsServer.GSNet.SeriesData
    ' X and Y carry the point positions (Value is a histogram bar's height, on Y); the label spellings share one text component.
    Public Enum SeriesComponent
        X = 0
        X_COMPONENT = 0
        XValue = 0
        Y = 1
        Y_COMPONENT = 1
        YValue = 1
        Value = 1
        AxisLabel = 2
        Description = 2
        Label = 2
        LABEL_COMPONENT = 2
        XLabel = 2
        ItemLabel = 2
        LegendLabel = 2
        Tooltips = 3
        Z
        Z_COMPONENT = Z
        ZValue = Z
        XError
        YError
        ZError
        ZError2
        XStart
        YStart
        ZStart
        X_PRIME_COMPONENT
        Y_PRIME_COMPONENT
        Z_PRIME_COMPONENT
        YValue2
        YValue3
        YValue4
        YValue6
        HighY
        LowY
        Open
        Close
        R
        RADIUS_COMPONENT
        THETA_COMPONENT
        Size
        SIZE_COMPONENT
        PS
        PSMulti
        PieSliceSize
        ItemValue
        IntraCategoryPerc
        BarStartValue
        BarEndValue
        BarStartValueLabel
        BarEndValueLabel
        BarLowHighBarLabel
    End Enum
End Namespace
