Namespace My.Resources

    ''' <summary>
    ''' The images of the buttons, read from Resources.resx.
    ''' </summary>
    Friend Module Resources

        Private resourceMan As System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New System.Resources.ResourceManager("WindowsApplication1.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property BtnPlus() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BtnPlus"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BtnMinus() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BtnMinus"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BtnPostItNote() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BtnPostItNote"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BtnUp() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BtnUp"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BtnDown() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BtnDown"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BtnTick() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BtnTick"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BtnDelete() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BtnDelete"), System.Drawing.Bitmap)
            End Get
        End Property

        Friend ReadOnly Property BtnNoteBook() As System.Drawing.Bitmap
            Get
                Return CType(ResourceManager.GetObject("BtnNoteBook"), System.Drawing.Bitmap)
            End Get
        End Property

    End Module
End Namespace
