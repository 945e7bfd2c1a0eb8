' ScreenCapture: the picture of one window, for the "Screen" buttons that copy it to the clipboard.
' Written for this project (no such class was in its files); linked into the parts that call it.
Public Class ScreenCapture

    ' Returns the image of the window whose handle is given: the part of the screen its client
    ' area covers, so that everything shown in it, child windows included, is in the picture.
    Public Shared Function GrabWindow(ByVal handle As Integer) As Image
        Dim ctl As Control = Control.FromHandle(New IntPtr(handle))
        ' Only the part on the screen can be read; a window partly off it gives that part.
        Dim area As Rectangle = Rectangle.Intersect(ctl.RectangleToScreen(ctl.ClientRectangle), SystemInformation.VirtualScreen)
        Dim bmp As New Bitmap(Math.Max(1, area.Width), Math.Max(1, area.Height))
        Using g As Graphics = Graphics.FromImage(bmp)
            g.CopyFromScreen(area.Location, Point.Empty, bmp.Size)
        End Using
        Return bmp
    End Function

End Class
