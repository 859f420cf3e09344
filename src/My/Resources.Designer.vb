Option Strict On
Option Explicit On


Namespace My.Resources

    'Typisierter Zugriff auf die Ressourcen in Resources.resx.
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("Index_Assistent.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Icon() As Global.System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("Icon"), Global.System.Drawing.Icon)
            End Get
        End Property
    End Module
End Namespace
