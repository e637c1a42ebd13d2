Option Strict On
Imports System
Imports System.Collections
Imports System.Runtime.InteropServices
Imports System.Drawing
Imports System.Drawing.Bitmap
Imports System.Drawing.Color
Imports System.Drawing.Imaging

''' <summary>
''' WebCam Code
''' </summary>
Public Class CCam
    Public Enum PurgeSurplus As Byte
        Far
        Big
    End Enum

    <StructLayout(LayoutKind.Sequential)> Private Structure RECTAPI
        Public Left As Integer
        Public Top As Integer
        Public Right As Integer
        Public Bottom As Integer
    End Structure

    <StructLayout(LayoutKind.Explicit)> Private Structure POINTAPI
        <FieldOffset(0)> Public x As Integer
        <FieldOffset(4)> Public y As Integer
    End Structure

    ''' <summary>
    ''' The explicit offsets must match the native CAPSTATUS layout. Fields are 4 bytes apart except
    ''' ptScroll.
    ''' </summary>
    <StructLayout(LayoutKind.Explicit)> Private Structure CAPSTATUS
        <FieldOffset(0)> Public uiImageWidth As Integer
        <FieldOffset(4)> Public uiImageHeight As Integer
        <FieldOffset(8)> Public fLiveWindow As Integer
        <FieldOffset(12)> Public fOverlayWindow As Integer
        <FieldOffset(16)> Public fScale As Integer
        ''' <summary>
        ''' POINTAPI takes 8 bytes, so the next field starts at 28, not 24.
        ''' </summary>
        <FieldOffset(20)> Public ptScroll As POINTAPI
        <FieldOffset(28)> Public fUsingDefaultPalette As Integer
        <FieldOffset(32)> Public fAudioHardware As Integer
        <FieldOffset(36)> Public fCapFileExists As Integer
        <FieldOffset(40)> Public dwCurrentVideoFrame As Integer
        <FieldOffset(44)> Public dwCurrentVideoFramesDropped As Integer
        <FieldOffset(48)> Public dwCurrentWaveSamples As Integer
        <FieldOffset(52)> Public dwCurrentTimeElapsedMS As Integer
        <FieldOffset(56)> Public hPalCurrent As Integer
        <FieldOffset(60)> Public fCapturingNow As Integer
        <FieldOffset(64)> Public dwReturn As Integer
        <FieldOffset(68)> Public wNumVideoAllocated As Integer
        <FieldOffset(72)> Public wNumAudioAllocated As Integer
    End Structure

    <StructLayout(LayoutKind.Sequential)> Private Structure VIDEOHDR
        Public lpData As Integer ' pointer to locked data buffer
        Public dwBufferLength As Integer ' Length of data buffer
        Public dwBytesUsed As Integer ' Bytes actually used
        Public dwTimeCaptured As Integer ' Milliseconds from start of stream
        Public dwUser As Integer ' for client's use
        Public dwFlags As Integer ' assorted flags (see defines)
        ''' <summary>
        ''' VBFixedArray(3) means indices 0 to 3, four elements, matching SizeConst:=4. The two must
        ''' change together to keep the header's native layout.
        ''' </summary>
        <VBFixedArray(3)> <MarshalAs(UnmanagedType.ByValArray, SizeConst:=4)> Public dwReserved() As Integer ' reserved for driver
    End Structure

    Private Const WS_CHILD As Integer = &H40000000
    Private Const WS_VISIBLE As Integer = &H10000000
    Private Const SWP_NOMOVE As Short = &H2
    Private Const SWP_NOZORDER As Short = &H4
    Private Const WM_USER As Short = &H400S
    'Constants
    Private Const WM_CAP_GET_FRAME As Long = WM_USER + 60
    ''' <summary>
    ''' Same value, WM_USER + 30, as WM_CAP_EDIT_COPY. WM_CAP_GET_FRAME likewise equals
    ''' WM_CAP_GRAB_FRAME, WM_USER + 60.
    ''' </summary>
    Private Const WM_CAP_COPY As Long = WM_USER + 30
    '
    ' Callback Message ID's
    '
    Private Const WM_CAP_SET_CALLBACK_ERROR As Long = WM_USER + 2
    Private Const WM_CAP_SET_CALLBACK_STATUS As Long = WM_USER + 3
    Private Const WM_CAP_SET_CALLBACK_YIELD As Long = WM_USER + 4
    Private Const WM_CAP_SET_CALLBACK_FRAME As Long = WM_USER + 5
    Private Const WM_CAP_SET_CALLBACK_VIDEOSTREAM As Long = WM_USER + 6
    Private Const WM_CAP_SET_CALLBACK_WAVESTREAM As Long = WM_USER + 7
    '
    ' connection
    '
    Private Const WM_CAP_DRIVER_CONNECT As Integer = WM_USER + 10
    Private Const WM_CAP_DRIVER_DISCONNECT As Integer = WM_USER + 11
    '
    ' state
    '
    Private Const WM_CAP_DRIVER_GET_CAPS As Long = WM_USER + 14
    '
    ' file
    '
    Private Const WM_CAP_FILE_SET_CAPTURE_FILEA As Long = WM_USER + 20
    '
    ' editing
    '
    Private Const WM_CAP_EDIT_COPY As Long = WM_USER + 30
    '
    ' set video sources
    '
    Private Const WM_CAP_DLG_VIDEOFORMAT As Long = WM_USER + 41
    Private Const WM_CAP_DLG_VIDEOSOURCE As Long = WM_USER + 42
    Private Const WM_CAP_DLG_VIDEODISPLAY As Long = WM_USER + 43
    '
    ' set preview, overlay, capture
    '
    Private Const WM_CAP_SET_VIDEOFORMAT As Integer = WM_USER + 45
    Private Const WM_CAP_SET_PREVIEW As Integer = WM_USER + 50
    Private Const WM_CAP_SET_OVERLAY As Long = WM_USER + 51
    Private Const WM_CAP_SET_PREVIEWRATE As Integer = WM_USER + 52
    Private Const WM_CAP_SET_SCALE As Long = WM_USER + 53
    '
    ' status
    '
    Private Const WM_CAP_GET_STATUS As Long = WM_USER + 54
    '
    ' grab a single frame
    '
    Private Const WM_CAP_GRAB_FRAME As Long = WM_USER + 60
    '
    ' grab a frame and save directly to a file.
    ' lpszName - contains file name
    Private Const WM_CAP_SEQUENCE As Long = WM_USER + 62
    Private Const WM_CAP_SET_SEQUENCE_SETUP As Long = WM_USER + 64
    Private Const WM_CAP_STOP As Long = WM_USER + 68
    '
    ' Callbacks
    '
    Private Const WM_CAP_SET_CALLBACK_CAPCONTROL As Long = WM_USER + 85

    ' 
    ' Win32 API Calls Needed 
    ' 
    Public Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Short, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef lParam As String) As Integer
    Private Declare Function SendMessage Lib "user32" Alias "SendMessageA" (ByVal hwnd As Integer, ByVal wMsg As Integer, ByVal wParam As Integer, ByRef lParam As CAPSTATUS) As Boolean
    Private Declare Function SendMessage2 Lib "user32.dll" Alias "SendMessageA" (ByVal hWnd As IntPtr, ByVal msg As Int32, ByVal wParam As IntPtr, ByVal lParam As CallBackDelegate) As IntPtr
    Private Declare Function capCreateCaptureWindowA Lib "avicap32.dll" (<MarshalAs(UnmanagedType.VBByRefStr)> ByRef lpszWindowName As String, ByVal dwStyle As Integer, ByVal x As Integer, ByVal y As Integer, ByVal nWidth As Integer, ByVal nHeight As Short, ByVal hWndParent As Integer, ByVal nID As Integer) As Integer
    Private Declare Function capGetDriverDescriptionA Lib "avicap32.dll" (ByVal wDriver As Short, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef lpszName As String, ByVal cbName As Integer, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef lpszVer As String, ByVal cbVer As Integer) As Boolean
    Private Declare Function capGetVideoFormatSize Lib "avicap32.dll" (ByVal hwnd As Integer) As Long
    Public Declare Function BitBlt Lib "GDI32.DLL" (ByVal hdcDest As IntPtr, ByVal nXDest As Integer, ByVal nYDest As Integer, ByVal nWidth As Integer, ByVal nHeight As Integer, ByVal hdcSrc As IntPtr, ByVal nXSrc As Integer, ByVal nYSrc As Integer, ByVal dwRop As Integer) As Boolean
    Private Declare Function GetPixel Lib "gdi32" (ByVal hdc As IntPtr, ByVal x As Integer, ByVal y As Integer) As Integer
    Private Declare Function GetWindowDC Lib "user32" (ByVal hwnd As Integer) As Integer
    Private Declare Function DestroyWindow Lib "user32" (ByVal hwnd As Integer) As Integer
    Private Declare Function FillRect Lib "user32" (ByVal hdc As IntPtr, ByRef lpRect As RECTAPI, ByVal hBrush As IntPtr) As Integer
    Private Declare Function CreateSolidBrush Lib "gdi32" (ByVal crColor As Integer) As IntPtr


#Region "Frame Grabber"


    ' Callback delegate
    Private Delegate Function CallBackDelegate(ByVal hwnd As IntPtr, ByRef lpVHdr As VIDEOHDR) As IntPtr

    Public Event Refreshed(ByVal pBitMap As System.Drawing.Bitmap)
    ' Callback delegate
    Private delCallBack As CallBackDelegate

#End Region

    Private hHwnd As Integer
    Private lwndC As Integer

    Public iDevice As String
    Public iRunning As Boolean
    Public CamFrameRate As Integer
    Public OutputHeight As Integer
    Public OutputWidth As Integer
    ' Deconstructor
    Public Sub Dispose()
        ' closeCam disconnects only while iRunning is True, so the second disconnect also runs
        ' when the camera was already stopped, as after a Config dialog. Clearing hHwnd makes a
        ' second Dispose do nothing.
        If hHwnd <> 0 Then
            closeCam()
            SendMessage(hHwnd, WM_CAP_DRIVER_DISCONNECT, CShort(0), CStr(0))
            DestroyWindow(hHwnd)
            hHwnd = 0
        End If
    End Sub

    ' Constructor
    Public Sub New()
        ' Set default values
        delCallBack = New CallBackDelegate(AddressOf FrameCallbackTarget)
        ' Milliseconds between preview frames, passed to WM_CAP_SET_PREVIEWRATE. By FPS, 15 ms is
        ' 1000 / 15, rounded to 67 frames a second.
        CamFrameRate = 15
        ' Size of the capture window and of every bitmap built in FrameCallbackTarget. The height
        ' is passed as a Short, so it must stay at or below 32767.
        OutputHeight = 240
        OutputWidth = 360
    End Sub

    Private Function FrameCallbackTarget(ByVal hwnd As IntPtr, ByRef lpVHdr As VIDEOHDR) As IntPtr
        ' Callback handler for every frame

        Dim tempBitMap As System.Drawing.Bitmap
        Dim myTmpImage As System.Drawing.Bitmap
        Dim memHandle As IntPtr



        ' Copy released pixels to bitmap
        memHandle = New System.IntPtr(lpVHdr.lpData)


        ' The driver buffer is read as 24-bit rows of OutputWidth * 3 bytes with no padding. For
        ' example, 360 * 3 = 1080 bytes a row, or 259200 bytes for 240 rows. The driver's format
        ' must match OutputWidth and OutputHeight. GDI+ needs this stride to be a multiple of
        ' four, so OutputWidth must be one too.
        tempBitMap = New Bitmap(OutputWidth, OutputHeight, OutputWidth * 3, System.Drawing.Imaging.PixelFormat.Format24bppRgb, memHandle)

        ' Copies the pixels out, so the image raised by Refreshed does not point into the driver's
        ' buffer.
        myTmpImage = New Bitmap(tempBitMap)

        ' Turns the frame 180 degrees, so rows and columns both come out reversed.
        myTmpImage.RotateFlip(RotateFlipType.Rotate180FlipNone)

        ' raise refreshed event
        RaiseEvent Refreshed(myTmpImage)
        ' Returns IntPtr.Zero to the caller.
        Return Nothing
    End Function

    '  Name        : initCam Function
    '  Purpose     : Creates the Web Camera on the Form
    '  Parameters  : Handle of Picture Box used for display on form
    Public Sub initCam(ByVal parentH As Integer)
        If iRunning = True Then
            MessageBox.Show("Camera Is Already Running")
            Exit Sub
        End If
        ' iDevice is the window caption here and, in setCam, the driver index read by CShort. It
        ' must hold a numeric string such as "0"; any other text makes setCam throw
        ' InvalidCastException.
        hHwnd = capCreateCaptureWindowA(iDevice, WS_VISIBLE Or WS_CHILD, 0, 0, OutputWidth, CShort(OutputHeight), parentH, 0)
        If setCam() = False Then
            MessageBox.Show("Error setting Up Camera")
        End If
    End Sub

    '  Name        : closeCam Function
    '  Purpose     : Disconnects from web cam driver
    '  Notes       : if we close the cam, the WM_CAP_DRIVER_DISCONNECT disconnects the 
    '              : web camera from the capture window
    Public Function closeCam() As Boolean
        ' Returns False without sending anything when the camera is not running.
        If iRunning = True Then
            closeCam = CBool(SendMessage(hHwnd, WM_CAP_DRIVER_DISCONNECT, CShort(0), CStr(0)))
            ' Cleared whatever the driver answered.
            iRunning = False
        End If
    End Function

    '  Name        : resetCam Function
    '  Purpose     : Disconnects from web cam driver
    '  Notes       : If we reset the camera, the Device Context resets as well.
    '              : After resetting, the Serface needs to be repainted. 
    Public Sub resetCam()
        ' Restarts only a running camera. After closeCam or a Config dialog, iRunning is False and
        ' this does nothing.
        If iRunning = True Then
            closeCam()
            ' Lets pending window messages run between disconnecting and reconnecting.
            Application.DoEvents()

            If setCam() = False Then
                MessageBox.Show("Errror Setting/Re-Setting Camera")
            End If
        End If
    End Sub

    '  Name        : setCam Function
    '  Purpose     : Sets the image display control on the screen and starts data pumping
    Private Function setCam() As Boolean
        ' First connect to the video device
        If SendMessage(hHwnd, WM_CAP_DRIVER_CONNECT, CShort(iDevice), CStr(0)) = 1 Then
            ' Register the frame callback, which raises Refreshed for each frame
            SendMessage2(New IntPtr(hHwnd), CInt(WM_CAP_SET_CALLBACK_FRAME), IntPtr.Zero, delCallBack)
            ' Set the preview scale
            SendMessage(hHwnd, WM_CAP_SET_SCALE, CShort(1), CStr(0))
            'Set the preview rate (ms)
            SendMessage(hHwnd, WM_CAP_SET_PREVIEWRATE, CShort(CamFrameRate), CStr(0))
            'Start previewing the image
            SendMessage(hHwnd, WM_CAP_SET_PREVIEW, CShort(1), CStr(0))
            ' Set only after the connect message returned 1. closeCam and resetCam act only while
            ' this is True.
            iRunning = True
            setCam = True
        Else
            ' Error connecting to device close window
            iRunning = False
            setCam = False
        End If
    End Function

    ' Pops up a Dialog Box allowing the user to set the 
    ' video capture format (size)
    Public Sub ConfigFormat()
        ' The dialog needs the connected driver. Afterwards the driver is left disconnected and
        ' iRunning False, so resetCam will not restart the preview.
        SendMessage(hHwnd, WM_CAP_DLG_VIDEOFORMAT, CShort(0), CStr(0))
        closeCam()
    End Sub

    ' Pops up a dialog box allowing the user to pick the 
    ' capture device if there is more than one to choose from
    Public Sub ConfigDevice()
        SendMessage(hHwnd, WM_CAP_DLG_VIDEOSOURCE, CShort(0), CStr(0))
        closeCam()
    End Sub

    ' Dispays a dialog box allowing the user to control attributes of 
    ' the video image (contrast, hue, brightness, etc...)
    Public Sub ConfigDisplay()
        SendMessage(hHwnd, WM_CAP_DLG_VIDEODISPLAY, CShort(0), CStr(0))
        closeCam()
    End Sub

    Public Sub CopyToClipboard(ByVal parentH As Integer)
        SendMessage(hHwnd, WM_CAP_EDIT_COPY, CShort(0), CStr(0))
    End Sub

    Public Sub setFrameRate(ByVal iRate As Long)
        ' Converts frames per second to the millisecond interval that CamFrameRate holds. An iRate
        ' of 15 gives 1000 / 15 = 66.67, rounded to 67. An iRate of 0 divides to Infinity and CInt
        ' throws OverflowException.
        CamFrameRate = CInt(1000 / iRate)
        resetCam()
    End Sub

    Public Function FPS() As Integer
        ' The inverse of setFrameRate: 1000 / 67 = 14.9, rounded to 15. A CamFrameRate of 0 makes
        ' CInt throw OverflowException.
        FPS = CInt(1000 / CamFrameRate)
    End Function


    ' Copies a portion of the picture box to a new Bitmap object.
    ' Comments   : rect - a blank rect, that will have the Loation and Size of the generated bitmap
    Public Function copyFrame(ByVal src As PictureBox, ByVal rect As RectangleF) As System.Drawing.Bitmap
        Dim hSourceDC As IntPtr
        Dim hDestDC As IntPtr
        Dim bmp As System.Drawing.Bitmap
        Dim grSource As Graphics
        Dim grDest As Graphics

        ' Returns Nothing and shows a message when the camera is not running.
        copyFrame = Nothing

        If iRunning Then

            grSource = src.CreateGraphics
            bmp = New Bitmap(src.Width, src.Height, grSource)
            grDest = Graphics.FromImage(bmp)

            hSourceDC = grSource.GetHdc
            hDestDC = grDest.GetHdc
            ' &HCC0020 is SRCCOPY. rect gives the source position and size, and the copy always
            ' lands at 0,0 of a bitmap as large as the whole control, so anything beyond
            ' rect.Width by rect.Height stays blank.
            BitBlt(hDestDC, 0, 0, CInt(rect.Width), CInt(rect.Height), hSourceDC, CInt(rect.X), CInt(rect.Y), &HCC0020)


            ' The DCs are released first: the blitted pixels reach bmp only then.
            grSource.ReleaseHdc(hSourceDC)
            grDest.ReleaseHdc(hDestDC)

            copyFrame = DirectCast(bmp.Clone(), System.Drawing.Bitmap)

            grSource.Dispose()
            grDest.Dispose()


        Else
            MessageBox.Show("Camera Is Not Running!")
        End If

    End Function

    Public Overloads Shared Function CreateBitmap(ByVal src As Windows.Forms.Control, ByVal rect As RectangleF) As System.Drawing.Bitmap
        ' Copys the contents of a graphics object into a bitmap and returns it 
        ' as a new image object.
        Dim hSourceDC As IntPtr
        Dim hDestDC As IntPtr
        Dim bmp As System.Drawing.Bitmap
        Dim grSource As Graphics
        Dim grDest As Graphics

        CreateBitmap = Nothing

        grSource = src.CreateGraphics
        bmp = New Bitmap(src.Width, src.Height, grSource)
        grDest = Graphics.FromImage(bmp)

        hSourceDC = grSource.GetHdc
        hDestDC = grDest.GetHdc

        Try
            BitBlt(hDestDC, 0, 0, CInt(rect.Width), CInt(rect.Height), _
                hSourceDC, CInt(rect.X), CInt(rect.Y), &HCC0020)
            ' The DCs are released before the clone: the blitted pixels reach bmp only then. On an
            ' exception the message is shown and Nothing is returned; the Graphics are disposed
            ' either way, which releases a DC still held.
            grSource.ReleaseHdc(hSourceDC)
            grDest.ReleaseHdc(hDestDC)
            CreateBitmap = DirectCast(bmp.Clone(), System.Drawing.Bitmap)
        Catch e As Exception
            MsgBox(e.Message, MsgBoxStyle.Critical)
        Finally

            grSource.Dispose()
            grDest.Dispose()

        End Try

    End Function

    Shared Function CreateBitmapFromScrollingPanel(ByVal src As System.Windows.Forms.Panel) As System.Drawing.Bitmap
        ' Copys the contents of a graphics object into a bitmap and returns it 
        ' as a new image object.
        Dim hSourceDC As IntPtr
        Dim hDestDC As IntPtr

        Dim bmp As System.Drawing.Bitmap
        Dim grSource As Graphics
        Dim grDest As Graphics
        Dim tmpScrollY As Integer = src.VerticalScroll.Value
        Dim tmpScrollX As Integer = src.HorizontalScroll.Value

        Dim MaxPosY As Single = src.VerticalScroll.Maximum
        Dim MaxPosX As Single = src.HorizontalScroll.Maximum
        Dim srcHeight As Single = src.Height
        Dim srcWidth As Single = src.Width
        Dim ScrollCountV As Integer = 0, ScrollCountH As Integer = 0
        Dim ScrollSizeV As Integer = 0, ScrollSizeH As Integer = 0
        Dim hasVScroller As Boolean = src.VerticalScroll.Visible
        Dim hasHScroller As Boolean = src.HorizontalScroll.Visible

        CreateBitmapFromScrollingPanel = Nothing

        If hasVScroller Then
            ' With a visible scroller, a height of 0 divides to Infinity and CInt throws.
            ScrollCountV = CInt(Math.Ceiling(MaxPosY / srcHeight))
            ' This works out to MaxPosY whenever the scroller shows. With Maximum 1000 and height
            ' 300, ScrollCountV is 4 and 300 * 4 - (300 - (1000 - 900)) = 1000, so the bitmap
            ' spans the whole scroll range.
            ScrollSizeV = CInt(srcHeight * ScrollCountV - (srcHeight - (MaxPosY - srcHeight * (ScrollCountV - 1))))
        Else
            ScrollCountV = 1
            ScrollSizeV = CInt(srcHeight)
        End If
        If hasHScroller Then
            ScrollCountH = CInt(Math.Ceiling(MaxPosX / srcWidth))
            ScrollSizeH = CInt(srcWidth * ScrollCountH - (srcWidth - (MaxPosX - srcWidth * (ScrollCountH - 1))))
        Else
            ScrollCountH = 1
            ScrollSizeH = CInt(srcWidth)
        End If
        ' now the scrollsize is defined
        grSource = src.CreateGraphics
        ' Sized to the full scroll range worked out above, not to the visible area.
        bmp = New Bitmap(ScrollSizeH, ScrollSizeV, grSource)
        grDest = Graphics.FromImage(bmp)

        hSourceDC = grSource.GetHdc
        hDestDC = grDest.GetHdc
        src.AutoScroll = False

        Try
            Dim yPosition As Integer, xPositionTravel As Integer = 0
            Dim Ywidth As Integer, xwidth As Integer, yClippedDistance As Integer, xClippedDistance As Integer


            For x As Integer = 1 To ScrollCountH

                yPosition = 0
                xwidth = 0
                xClippedDistance = 0
                ' "Or Not hasHScroller" keeps the full width when there is no horizontal scroller.
                If (MaxPosX - xPositionTravel) > srcWidth Or Not hasHScroller Then
                    xwidth = CInt(srcWidth)
                    xClippedDistance = 0
                Else
                    xwidth = CInt(MaxPosX - xPositionTravel)
                    xClippedDistance = CInt(srcWidth - (MaxPosX - xPositionTravel))
                End If
                For y As Integer = 1 To ScrollCountV
                    src.AutoScrollPosition = New Point(xPositionTravel, yPosition)
                    ' Lets the panel repaint at its new scroll position before its screen DC is
                    ' read.
                    Application.DoEvents()
                    Ywidth = 0
                    yClippedDistance = 0
                    ' Every tile but the last is a full view. With Maximum 1000 and height 300,
                    ' the last tile starts at yPosition 900, so only 100 rows are copied, from
                    ' source offset 200, the bottom strip of the view.
                    If (MaxPosY - yPosition) > srcHeight Or Not hasVScroller Then
                        Ywidth = CInt(srcHeight)
                        yClippedDistance = 0
                    Else
                        Ywidth = CInt(MaxPosY - yPosition)
                        yClippedDistance = CInt(srcHeight - (MaxPosY - yPosition))
                    End If


                    BitBlt(hDestDC, xPositionTravel, yPosition, xwidth, Ywidth, hSourceDC, xClippedDistance, yClippedDistance, &HCC0020)
                    yPosition += CInt(srcHeight)
                Next
                xPositionTravel += CInt(srcWidth)
            Next

            ' As in CreateBitmap, the DCs are released before the clone.
            grSource.ReleaseHdc(hSourceDC)
            grDest.ReleaseHdc(hDestDC)
            CreateBitmapFromScrollingPanel = DirectCast(bmp.Clone(), System.Drawing.Bitmap)
        Catch e As Exception
            MsgBox(e.Message, MsgBoxStyle.Critical)
        Finally

            grSource.Dispose()
            grDest.Dispose()

        End Try
        src.AutoScroll = True
        src.VerticalScroll.Value = tmpScrollY
        src.HorizontalScroll.Value = tmpScrollX
        src.AutoScroll = False
        src.AutoScroll = True
    End Function
    Public Overloads Shared Function CreateBitmap(ByVal srcPic As System.Drawing.Graphics, ByVal rect As RectangleF) As System.Drawing.Bitmap
        ' Copys the contents of a graphics object into a bitmap and returns it 
        ' as a new image object.
        Dim hSourceDC As IntPtr
        Dim hDestDC As IntPtr
        Dim bmp As System.Drawing.Bitmap
        Dim grDest As Graphics


        CreateBitmap = Nothing

        ' Unlike the Control overload, this bitmap is only as large as rect.
        bmp = New Bitmap(CInt(rect.Width), CInt(rect.Height), srcPic)
        grDest = Graphics.FromImage(bmp)

        hSourceDC = srcPic.GetHdc
        hDestDC = grDest.GetHdc

        Try
            BitBlt(hDestDC, 0, 0, CInt(rect.Width), CInt(rect.Height), _
                hSourceDC, CInt(rect.X), CInt(rect.Y), &HCC0020)
            ' As in the Control overload, the DCs are released before the clone.
            srcPic.ReleaseHdc(hSourceDC)
            grDest.ReleaseHdc(hDestDC)
            CreateBitmap = DirectCast(bmp.Clone(), System.Drawing.Bitmap)
        Catch e As Exception
            MsgBox(e.Message, MsgBoxStyle.Critical)
        Finally

            ' This disposes the Graphics the caller passed in, so the caller must not use srcPic
            ' afterwards or dispose it again.
            srcPic.Dispose()
            grDest.Dispose()

        End Try

    End Function

    '  Name        : LoadDeviceList

    Public Function LoadDeviceList() As ArrayList
        Dim lc As Boolean
        Dim lpszName As String = Space(100)
        Dim lpszVer As String = Space(100)
        Dim wIndex As Short = 0

        LoadDeviceList = New ArrayList

        Do
            ' Stops at the first index that fails, so drivers after a gap are not listed. An
            ' entry's position in the list equals the driver index, which iDevice takes as a
            ' string.
            lc = capGetDriverDescriptionA(wIndex, lpszName, 100, lpszVer, 100)
            ' The name ends at its null terminator, past which the reused buffer keeps the rest of
            ' a longer earlier name; Trim strips the space padding of the 100-character buffer.
            If lc Then LoadDeviceList.Add(Trim(lpszName.Split(Chr(0))(0)))
            wIndex += CShort(1)
        Loop Until lc = False
    End Function
End Class
