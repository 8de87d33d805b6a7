Namespace My.Resources

    ''' <summary>
    ''' The program's icons, from My Project/Resources.resx.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("BasicPROUI.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property BASIC_PRO_ICON() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("BASIC_PRO_ICON"), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property RALTEREN_ICON() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("RALTEREN_ICON"), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property RUN_AXIS() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("RUN_AXIS"), System.Drawing.Icon)
            End Get
        End Property

        Friend ReadOnly Property STOP_AXIS() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("STOP_AXIS"), System.Drawing.Icon)
            End Get
        End Property

    End Module

End Namespace
