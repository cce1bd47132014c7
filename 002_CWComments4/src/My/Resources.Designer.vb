Namespace My.Resources

    ''' <summary>
    ''' The project's resources from My/Resources.resx, as Visual Basic's My.Resources exposes them.
    ''' </summary>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("CWComments4.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        ''' <summary>
        ''' The ribbon's customUI XML, from Ribbon.xml.
        ''' </summary>
        Friend ReadOnly Property Ribbon() As String
            Get
                Return ResourceManager.GetString("Ribbon")
            End Get
        End Property

    End Module

End Namespace
