Option Strict On
Option Explicit On

Namespace My.Resources

    ' The project's icon, embedded from Resources\Red264.ico (a blank placeholder).
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        ''' <summary>
        ''' Each read builds a new Icon from the assembly's embedded stream, so every caller gets
        ''' its own instance.
        ''' </summary>
        Friend ReadOnly Property Red264() As Global.System.Drawing.Icon
            Get
                ' The name must match the embedded resource exactly; otherwise the stream is
                ' Nothing and constructing the Icon fails.
                Return New Global.System.Drawing.Icon(GetType(Resources).Assembly.GetManifestResourceStream("Red264.ico"))
            End Get
        End Property
    End Module
End Namespace
