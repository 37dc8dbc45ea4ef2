Namespace My.Resources

    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("ATM_Demo_F07.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property PIN() As String
            Get
                Return ResourceManager.GetString("PIN")
            End Get
        End Property

        Friend ReadOnly Property FirstName() As String
            Get
                Return ResourceManager.GetString("FirstName")
            End Get
        End Property

        Friend ReadOnly Property LastName() As String
            Get
                Return ResourceManager.GetString("LastName")
            End Get
        End Property

        Friend ReadOnly Property Balance() As String
            Get
                Return ResourceManager.GetString("Balance")
            End Get
        End Property

    End Module

End Namespace
