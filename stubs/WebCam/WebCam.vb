' Stand-in for the webcam helper (WebCam over the WebCam_Capture library). There is no camera here:
' Start puts a made frame into the PictureBox, as a captured frame would arrive.
Imports System.Drawing
Imports System.Windows.Forms

Public Class WebCam

    Private picture As PictureBox

    Public Sub InitializeWebCam(ByRef pb As PictureBox)
        picture = pb
    End Sub

    Public Sub Start()
        Dim frame As New Bitmap(320, 240)
        Using g As Graphics = Graphics.FromImage(frame)
            g.Clear(Color.SteelBlue)
            g.FillEllipse(Brushes.Bisque, 110, 40, 100, 120)
            g.DrawString(Now.ToString("yyyy-MM-dd HH:mm:ss"), SystemFonts.DefaultFont, Brushes.White, 8, 220)
        End Using
        picture.Image = frame
    End Sub

    Public Sub [Stop]()
    End Sub

    Public Sub ResolutionSetting()
    End Sub

End Class
