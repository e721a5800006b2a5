Namespace My.Resources

    ''' <summary>
    ''' The sounds of Resources.resx: _1 to _7 for the first sound bank and A_1 to A_7 for the
    ''' second, one for each of the notes A to G.
    ''' </summary>
    Friend Module Resources

        Private resourceMan As System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New System.Resources.ResourceManager("musica.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property _1() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("_1")
            End Get
        End Property

        Friend ReadOnly Property _2() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("_2")
            End Get
        End Property

        Friend ReadOnly Property _3() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("_3")
            End Get
        End Property

        Friend ReadOnly Property _4() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("_4")
            End Get
        End Property

        Friend ReadOnly Property _5() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("_5")
            End Get
        End Property

        Friend ReadOnly Property _6() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("_6")
            End Get
        End Property

        Friend ReadOnly Property _7() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("_7")
            End Get
        End Property

        Friend ReadOnly Property A_1() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("A_1")
            End Get
        End Property

        Friend ReadOnly Property A_2() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("A_2")
            End Get
        End Property

        Friend ReadOnly Property A_3() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("A_3")
            End Get
        End Property

        Friend ReadOnly Property A_4() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("A_4")
            End Get
        End Property

        Friend ReadOnly Property A_5() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("A_5")
            End Get
        End Property

        Friend ReadOnly Property A_6() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("A_6")
            End Get
        End Property

        Friend ReadOnly Property A_7() As System.IO.UnmanagedMemoryStream
            Get
                Return ResourceManager.GetStream("A_7")
            End Get
        End Property
    End Module
End Namespace
