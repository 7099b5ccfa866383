Namespace My.Resources

    ' The program's resources: only the names the code uses.
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("misarel.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property _223() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_223"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property Trust() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Trust"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
