' Shows the signature dialog the way a calling program does, then prints what came back and
' saves the cropped signature as a PNG file at the path given as the first argument.
Module Program
    Sub Main(args As String())
        Using dialog As New J2_eSignature_PI.frmCaptureSitnature
            Console.WriteLine("Result: " & dialog.ShowDialog().ToString())
            Dim data = dialog.oESignatureData
            If data Is Nothing Then Return
            Console.WriteLine("Signatory: " & data.Name)
            Console.WriteLine("Canvas: " & data.CanvasSize.Width & "x" & data.CanvasSize.Height)
            Console.WriteLine("Strokes: " & data.ESignatureVector.Count & ", points: " & data.ESignatureVector.Sum(Function(s) s.Points.Count))
            Console.WriteLine("Image: " & data.ESignatureImage.Width & "x" & data.ESignatureImage.Height)
            If args.Length > 0 Then data.ESignatureImage.Save(args(0), ImageFormat.Png)
        End Using
    End Sub
End Module
