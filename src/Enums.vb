Namespace Enums

    ''' <summary>
    ''' What a capture takes: a free-style region, a rectangle, a window or the whole screen.
    ''' </summary>
    Public Enum ScreenMode
        Custom
        Rectangle
        Window
        Full
    End Enum
End Namespace
