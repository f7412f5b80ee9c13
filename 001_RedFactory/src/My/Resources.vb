Option Strict On
Option Explicit On

Namespace My.Resources

    ' The project's icon, embedded from Resources\RedFactory.ico (a blank placeholder).
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        ''' <summary>
        ''' Each read builds a new Icon from the assembly's embedded stream, so every caller gets
        ''' its own instance.
        ''' </summary>
        Friend ReadOnly Property RedFactory() As Global.System.Drawing.Icon
            Get
                ' The name must equal the embedded resource's name exactly; otherwise the stream
                ' is Nothing and the Icon constructor fails.
                Return New Global.System.Drawing.Icon(GetType(Resources).Assembly.GetManifestResourceStream("RedFactory.ico"))
            End Get
        End Property
    End Module
End Namespace
