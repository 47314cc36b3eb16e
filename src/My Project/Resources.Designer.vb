Imports System

Namespace My.Resources

    ''' <summary>
    '''   The project's resources: the ResimYok placeholder shown when a candidate has no photo.
    ''' </summary>
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("LanmeTec.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property ResimYok() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("ResimYok"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
