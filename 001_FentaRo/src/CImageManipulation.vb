''' <summary>
''' Saves a control's on-screen image to a user-chosen BMP file, rescales images, and stacks a list
''' of image files vertically into one bitmap. MergeImageInFolder reads every file twice. The first
''' pass finds the widest image and sums the heights. The second pass draws each image at a running
''' vertical offset, calling ImageScale in both passes when scaling is on. SaveToBitmap and
''' MergeImageInFolder report errors in message boxes instead of throwing them.
''' </summary>
Public Class CImageManipulation
    Public Shared Sub SaveToBitmap(ByVal Ctl As Control, Optional ByVal IsShowConfirmSaveDialog As Boolean = True)
        Dim Filename As String = Nothing : Dim IsSaved As Boolean = False

        Try
            Const _Filter As String = "Bitmap File (*.bmp)|*.bmp"

            Dim SaveDLG As New SaveFileDialog
            With SaveDLG
                .Filter = _Filter
            End With
            If SaveDLG.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The bitmap matches the control's full size, so DrawToBitmap captures the whole
                ' control from its top-left corner.
                Dim _BMP As Bitmap = New Bitmap(Ctl.Width, Ctl.Height)
                Ctl.DrawToBitmap(_BMP, New Rectangle(0, 0, Ctl.Width, Ctl.Height))
                Filename = SaveDLG.FileName
                _BMP.Save(Filename, Imaging.ImageFormat.Bmp)
                _BMP.Dispose()
                IsSaved = True
            End If
            SaveDLG.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

        ' IsSaved stays False on a cancelled dialog or a failed save, so the message appears only
        ' after a file was written.
        If IsShowConfirmSaveDialog And IsSaved Then MsgBox("Data has been save to " & Filename, MsgBoxStyle.Information)
    End Sub
    Public Shared Function ImageScale(ByVal Image As Image, Optional ByVal ScaleFactor As Single = 0) As Drawing.Image
        Dim objBmp As New System.Drawing.Bitmap(Image)
        Dim objImage As System.Drawing.Graphics

        Dim width As Integer = objBmp.Width
        Dim height As Integer = objBmp.Height

        ' The default factor of 0 keeps the original size; a factor of 0.5 turns a 200x100 image
        ' into 100x50.
        If ScaleFactor <> 0 Then
            width = ScaleFactor * objBmp.Width
            height = ScaleFactor * objBmp.Height
        End If

        Dim objNewImage As New System.Drawing.Bitmap(width, height)

        objImage = System.Drawing.Graphics.FromImage(objNewImage)

        objImage.DrawImage(objBmp, 0, 0, objNewImage.Width, objNewImage.Height)
        objImage.Dispose() : objBmp.Dispose()

        Return objNewImage
    End Function
    Public Shared Function MergeImageInFolder(ByVal ArrayFileName As ArrayList, Optional ByVal ImageAlignment As String = "Right",
                                              Optional ByVal IsScalingImage As Boolean = False, Optional ByVal ScalingFactor As Single = 0) As Bitmap
        Dim _Bitmap As Bitmap = Nothing
        Dim gr As Drawing.Graphics


        Dim MaxWidth As Long = 0

        Dim MaxHeight As Long = 0
        Dim arr As New ArrayList

        Dim filename As String = Nothing
        Try
            ' This pass only measures: images of 300x100 and 200x50 give a 300x150 canvas. An
            ' exception ends the loop, so arr keeps only the files read before the failure.
            For Ctr As Integer = 0 To ArrayFileName.Count - 1
                filename = ArrayFileName(Ctr)
                Dim Img As Image = Nothing
                If IsScalingImage = False Then
                    Img = Bitmap.FromFile(filename)
                Else
                    Using Source As Image = Image.FromFile(filename)
                        Img = ImageScale(Source, ScalingFactor)
                    End Using
                End If
                If Img.Width > MaxWidth Then MaxWidth = Img.Width
                MaxHeight += Img.Height
                ' Each image is let go once read, so its file is not held open.
                Img.Dispose()
                arr.Add(filename)
            Next
        Catch ex As Exception
            MsgBox(ex.Message & vbCrLf & filename, MsgBoxStyle.Critical)
        Finally

        End Try
        ' The result is Nothing for an empty list, or when the first file already fails.
        If arr.Count = 0 Then Return Nothing

        _Bitmap = New Bitmap(CInt(MaxWidth), CInt(MaxHeight))
        Dim yHeight As Integer = 0 : gr = Drawing.Graphics.FromImage(_Bitmap)
        Try
            For Ctr As Integer = 0 To arr.Count - 1
                Dim Img As Image = Nothing
                If IsScalingImage = False Then
                    ' Each file is reopened and scaled exactly as in the first pass, so its size
                    ' matches the canvas measurements.
                    Img = Bitmap.FromFile(arr(Ctr))
                Else
                    Using Source As Image = Image.FromFile(arr(Ctr))
                        Img = ImageScale(Source, ScalingFactor)
                    End Using
                End If

                ' With "Right", a 200-wide image on a 300-wide canvas is drawn at x=100; any other
                ' alignment value draws at x=0.
                gr.DrawImage(Img, IIf(ImageAlignment = "Right", MaxWidth - Img.Width, 0), yHeight)
                yHeight += Img.Height
                Img.Dispose()
            Next

            CInputOutput.DeleteTempFiles()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        Finally
            ' This cleanup runs even after a drawing error, and the partly drawn bitmap is still
            ' returned.
            gr.Dispose() : CUIController.ReleaseComObject(gr) : gr = Nothing : GC.Collect()
        End Try

        Return _Bitmap
    End Function

End Class
