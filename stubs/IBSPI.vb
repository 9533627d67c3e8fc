' Stand-in for the maker's IBSPI library: the signature data that the form fills on Done.
Namespace IBSPI
    Public Class clsESignatureData
        Public Property Name As String
        Public Property CanvasSize As Size
        Public Property ESignatureVector As List(Of J2_Ink_Canvas.InkStroke)
        Public Property ESignatureImage As Image
    End Class
End Namespace
