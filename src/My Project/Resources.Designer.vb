Namespace My.Resources
    Friend Module Resources
        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("WaveTest.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property kan01() As Global.System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("kan01")
            End Get
        End Property

        Friend ReadOnly Property kan02() As Global.System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("kan02")
            End Get
        End Property
    End Module
End Namespace
