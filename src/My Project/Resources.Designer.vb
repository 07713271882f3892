Namespace My.Resources

    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("PKXDRacks.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        ''' <summary>
        ''' The logo shown by PictureBox2 (a blank placeholder).
        ''' </summary>
        Friend ReadOnly Property _1024px_Telnezo_Logo() As Global.System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("_1024px_Telnezo_Logo"), Global.System.Drawing.Bitmap)
            End Get
        End Property
    End Module

End Namespace
