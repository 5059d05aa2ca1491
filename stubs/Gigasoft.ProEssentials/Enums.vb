' Stand-in for the ProEssentials chart library (Gigasoft), written for this project; it paints plainly.
' The enumerations the program uses. Numbers are only fixed where the program passes a number through
' CType for the same setting that another form names (clsGraph beside frmBarGraph), so both paths agree;
' PolyMode.Scatter is 4 because clsGraph draws its scatter plot with CType(4, PolyMode).

Namespace Gigasoft.ProEssentials.Enums

    Public Enum AllowZooming
        HorzAndVert
    End Enum

    Public Enum BestFitDegree
        Linear = 1
    End Enum

    Public Enum DataPrecision
        NoDecimals
    End Enum

    Public Enum DataShadows
        ThreeDimensional
    End Enum

    Public Enum FontSize
        Large = 0
        Medium = 1
        Small = 2
    End Enum

    Public Enum GraphPlottingMethod
        Line
        Bar
    End Enum

    Public Enum GridLineControl
        Both
        None
    End Enum

    Public Enum LegendLocation
        Left = 2
    End Enum

    Public Enum LegendStyle
        OneLine
    End Enum

    Public Enum LineType
        MediumSolid
    End Enum

    Public Enum PointType
        Plus = 0
        DotSolid = 1
        UpTriangleSolid = 2
    End Enum

    Public Enum PolyMode
        ThreeDBar = 3
        Scatter = 4
    End Enum

    Public Enum QuickStyle
        LightNoBorder = 0
        MediumNoBorder = 1
        MediumShadow = 2
        DarkShadow = 10
        DarkNoBorder = 12
    End Enum

    Public Enum RenderEngine
        GdiPlus = 0
        Hybrid = 1
    End Enum

    Public Enum RotationDetail
        FullDetail = 2
    End Enum

    Public Enum RotationIncrement
        IncBy2 = 3
        IncBy1 = 4
    End Enum

    Public Enum SGraphPlottingMethod
        Line
    End Enum

    Public Enum TextShadows
        [Shadows] = 1
        ShadowedText = 2
    End Enum

    Public Enum ThreeDGraphPlottingMethod
        Zero = 0
    End Enum

    Public Enum ZoomStyle
        FramedRect = 0
        Transparent = 1
        Ro2Not = 2
    End Enum

End Namespace
