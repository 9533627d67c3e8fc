Imports IBSPI
Imports J2_eSignature_PI

' Each test shows the dialog as a caller does, draws through the canvas' own mouse handling and
' presses the form's own buttons.
Public Class frmCaptureSitnatureTests

    ''' <summary>
    ''' Expects the whole Done path. The caller's own object is filled in place, and the canvas size
    ''' equals the canvas' client size. The image is cropped to the ink plus one pen size on every
    ''' side. Worked example: the points span x 10..110 and y 20..90, which is 100 by 70. With a pen
    ''' size of 3 the crop should be 106 by 76.
    ''' </summary>
    <Fact>
    Public Sub DoneFillsTheCallersDataWithNameCanvasStrokesAndCroppedImage()
        Dim callersData As New clsESignatureData
        Using form As New frmCaptureSitnature With {.oESignatureData = callersData}
            ' The lambda runs inside the modal loop. It has to end with a button press that closes
            ' the form, or ShowDialog would not return.
            Dim result = ShowDialog(form, Sub()
                                              Draw(form, New Point(10, 20), New Point(110, 40))
                                              Draw(form, New Point(50, 60), New Point(60, 90), New Point(70, 80))
                                              form.Controls.Find("txtSignitory", True)(0).Text = "Ada Lovelace"
                                              Press(form, "btnDone")
                                          End Sub)
            ' Expected sizes are built from the canvas' own PenSize rather than a fixed number, so
            ' they follow any change to the pen.
            Dim pen = Canvas(form).PenSize
            Assert.Equal(DialogResult.OK, result)
            Assert.Same(callersData, form.oESignatureData)
            Assert.Equal("Ada Lovelace", callersData.Name)
            Assert.Equal(Canvas(form).ClientSize, callersData.CanvasSize)
            Assert.Equal(2, callersData.ESignatureVector.Count)
            Assert.Equal({New Point(50, 60), New Point(60, 90), New Point(70, 80)}, callersData.ESignatureVector(1).Points)
            Assert.Equal(New Size(100 + 2 * pen, 70 + 2 * pen), callersData.ESignatureImage.Size)
            ' The first point, (10, 20), lies pen size in from the crop's corner.
            Assert.NotEqual(0, DirectCast(callersData.ESignatureImage, Bitmap).GetPixel(pen, pen).A)
        End Using
    End Sub

    ''' <summary>
    ''' Two strokes are drawn and one Undo is pressed, so only the first stroke should remain.
    ''' Single fails the test if zero strokes, or more than one, reach the data.
    ''' </summary>
    <Fact>
    Public Sub UndoDropsTheLastStroke()
        Using form As New frmCaptureSitnature
            ShowDialog(form, Sub()
                                 Draw(form, New Point(10, 20), New Point(110, 40))
                                 Draw(form, New Point(50, 60), New Point(60, 90))
                                 Press(form, "pbUndo")
                                 Press(form, "btnDone")
                             End Sub)
            Assert.Equal({New Point(10, 20), New Point(110, 40)}, form.oESignatureData.ESignatureVector.Single().Points)
        End Using
    End Sub

    ''' <summary>
    ''' After Clear, Done behaves as if nothing was drawn: the form was made without data, and none
    ''' is assigned.
    ''' </summary>
    <Fact>
    Public Sub ClearDropsAllStrokes()
        Using form As New frmCaptureSitnature
            ShowDialog(form, Sub()
                                 Draw(form, New Point(10, 20), New Point(110, 40))
                                 Draw(form, New Point(50, 60), New Point(60, 90))
                                 Press(form, "pbClear")
                                 Press(form, "btnDone")
                             End Sub)
            Assert.Null(form.oESignatureData)
        End Using
    End Sub

    ''' <summary>
    ''' Ink is drawn first, so a null result shows that Cancel itself discards the strokes, not that
    ''' the canvas was empty.
    ''' </summary>
    <Fact>
    Public Sub CancelRecordsNothing()
        Using form As New frmCaptureSitnature
            Dim result = ShowDialog(form, Sub()
                                              Draw(form, New Point(10, 20), New Point(110, 40))
                                              Press(form, "btnCancel")
                                          End Sub)
            Assert.Equal(DialogResult.Cancel, result)
            Assert.Null(form.oESignatureData)
        End Using
    End Sub

    <Fact>
    Public Sub DoneWithNothingDrawnRecordsNothing()
        Using form As New frmCaptureSitnature
            Assert.Equal(DialogResult.OK, ShowDialog(form, Sub() Press(form, "btnDone")))
            Assert.Null(form.oESignatureData)
        End Using
    End Sub

    ''' <summary>
    ''' A single point at (0, 0) has a zero-size box, so the crop is just the pen margin: 2 × 3 = 6
    ''' square for pen size 3. The second form draws along the canvas' last row, 20 pixels long and
    ''' 0 tall. The expected size is still 20 + 2 × pen by 2 × pen, so the crop is not clipped at
    ''' the canvas' edge.
    ''' </summary>
    <Fact>
    Public Sub CropIsWidenedByPenSizeForASinglePointAndForInkAtTheEdge()
        Using form As New frmCaptureSitnature
            ShowDialog(form, Sub()
                                 Draw(form, New Point(0, 0))
                                 Press(form, "btnDone")
                             End Sub)
            Dim pen = Canvas(form).PenSize
            Assert.Equal(New Size(2 * pen, 2 * pen), form.oESignatureData.ESignatureImage.Size)
        End Using
        Using form As New frmCaptureSitnature
            ShowDialog(form, Sub()
                                 ' ClientSize minus one is the last pixel inside the canvas in
                                 ' each direction.
                                 Dim corner = Canvas(form).ClientSize - New Size(1, 1)
                                 Draw(form, New Point(corner.Width - 20, corner.Height), New Point(corner))
                                 Press(form, "btnDone")
                             End Sub)
            Dim pen = Canvas(form).PenSize
            Assert.Equal(New Size(20 + 2 * pen, 2 * pen), form.oESignatureData.ESignatureImage.Size)
        End Using
    End Sub

    ''' <summary>
    ''' Shown fires once the form is first displayed, after the modal loop has started. Signing
    ''' there acts on a live form, and the result comes back once it closes.
    ''' </summary>
    Private Shared Function ShowDialog(form As frmCaptureSitnature, signing As Action) As DialogResult
        AddHandler form.Shown, Sub() signing()
        Return form.ShowDialog()
    End Function

    ''' <summary>
    ''' The search is recursive, so the canvas is found even inside a container. Taking item 0
    ''' relies on the name being unique.
    ''' </summary>
    Private Shared Function Canvas(form As Form) As J2_Ink_Canvas.myInkCanvas
        Return form.Controls.Find("MyInkCanvas1", True)(0)
    End Function

    ''' <summary>Drags the left button through the points, as the mouse would.</summary>
    Private Shared Sub Draw(form As Form, ParamArray points As Point())
        Dim inkCanvas = Canvas(form)
        Raise(inkCanvas, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, points(0).X, points(0).Y, 0))
        For Each point In points.Skip(1)
            Raise(inkCanvas, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, point.X, point.Y, 0))
        Next
        Raise(inkCanvas, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, points.Last.X, points.Last.Y, 0))
    End Sub

    ''' <summary>
    ''' Calling OnClick works for buttons and picture buttons alike, and needs no focus or visible
    ''' window.
    ''' </summary>
    Private Shared Sub Press(form As Form, name As String)
        Raise(form.Controls.Find(name, True)(0), "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' The protected method is looked up on Control by name. Invoke dispatches virtually, so the
    ''' canvas' and form's overrides run just as they would for real input.
    ''' </summary>
    Private Shared Sub Raise(control As Control, handler As String, e As EventArgs)
        GetType(Control).GetMethod(handler, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(control, {e})
    End Sub
End Class
