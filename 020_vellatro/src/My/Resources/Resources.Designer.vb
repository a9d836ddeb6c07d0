Namespace My.Resources

    ''' <summary>Resources of 020 (My\Resources\Resources.resx).</summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("vellatro.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property Kopie_von_logo() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("Kopie_von_logo"), System.Drawing.Bitmap)
            End Get
        End Property
    End Module
End Namespace
