' Captures a hand-drawn signature on an ink canvas with undo and clear, and on Done stores the
' strokes, canvas size, bitmap and signatory name in oESignatureData, cropping the bitmap to the
' strokes' padded bounding box.
Imports IBSPI
Imports System.Linq
Imports System.Drawing
Imports NORVORA.ImageExtensions

Public Class frmCaptureSitnature
    ''' <summary>
    ''' Stays Nothing until Done is clicked with at least one stroke; an instance set by the caller
    ''' is filled in place.
    ''' </summary>
    Public Property oESignatureData As clsESignatureData = Nothing
    Private Sub pbUndo_Click(sender As Object, e As EventArgs) Handles pbUndo.Click
        MyInkCanvas1.Undo()
    End Sub
    Private Sub pbClear_Click(sender As Object, e As EventArgs) Handles pbClear.Click
        MyInkCanvas1.ClearInk()
    End Sub
    Private Sub btnDone_Click(sender As Object, e As EventArgs) Handles btnDone.Click
        ' With no strokes nothing is stored, so the Min and Max calls below never see an empty
        ' sequence.
        If MyInkCanvas1.GetVectorData.Any Then
            If oESignatureData Is Nothing Then oESignatureData = New clsESignatureData
            oESignatureData.CanvasSize = MyInkCanvas1.ClientSize
            oESignatureData.ESignatureVector = MyInkCanvas1.GetVectorData
            oESignatureData.ESignatureImage = MyInkCanvas1.GetCanvasBitmap
            oESignatureData.Name = txtSignitory.Text

            'Crop image
            Dim ulCorner = New Point(oESignatureData.ESignatureVector.Select(Function(f) f.Points.Select(Function(f2 As Point) f2.X).Min).Min, oESignatureData.ESignatureVector.Select(Function(f) f.Points.Select(Function(f2 As Point) f2.Y).Min).Min)
            Dim brCorner = New Point(oESignatureData.ESignatureVector.Select(Function(f) f.Points.Select(Function(f2 As Point) f2.X).Max).Max, oESignatureData.ESignatureVector.Select(Function(f) f.Points.Select(Function(f2 As Point) f2.Y).Max).Max)
            Dim cropBounds = New Rectangle(ulCorner, New Size(brCorner.X - ulCorner.X, brCorner.Y - ulCorner.Y))
            ' Pads by pen size so thick stroke edges survive; with PenSize 3 the 100x40 box at
            ' (10,20) becomes 106x46 at (7,17).
            cropBounds.Inflate(MyInkCanvas1.PenSize, MyInkCanvas1.PenSize)
            oESignatureData.ESignatureImage = oESignatureData.ESignatureImage.Crop(cropBounds)
        End If
    End Sub

End Class
