Namespace My.Resources
    Friend Module Resource1
        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("SmartDeviceProject1.Resource1", GetType(Resource1).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property 藍芽() As System.Drawing.Icon
            Get
                Return CType(ResourceManager.GetObject("藍芽"), System.Drawing.Icon)
            End Get
        End Property
    End Module
End Namespace
