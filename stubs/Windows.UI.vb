' Plain stand-in for the Windows Runtime's Windows.UI colours, which no registry serves for this machine.
Namespace Windows.UI
    Public Structure Color
        Public A As Byte
        Public R As Byte
        Public G As Byte
        Public B As Byte
    End Structure

    Public NotInheritable Class Colors
        Public Shared ReadOnly Property Gold As Color
            Get
                Return New Color With {.A = 255, .R = 255, .G = 215, .B = 0}
            End Get
        End Property
    End Class
End Namespace
