Namespace My.Resources

    'Strongly-typed access to the project's resources file, "My Project\Resources.resx".
    <Global.Microsoft.VisualBasic.HideModuleName()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("zalsafen.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        'The country list: one "AU Australia" line a country, Australia first.
        Friend ReadOnly Property countrycodes() As String
            Get
                Return ResourceManager.GetString("countrycodes")
            End Get
        End Property
    End Module
End Namespace
