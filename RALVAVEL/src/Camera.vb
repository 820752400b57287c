''' <summary>
''' The camera dialog of the photo flows. The handheld's camera is a device this machine lacks:
''' its preview is a plain stand-in, a blank frame. A shot saves that frame as a JPEG at the
''' given path with the overlay text stamped on it; closing without a shot saves nothing.
''' </summary>
Public Class Camera
    Inherits System.Windows.Forms.Form

    Private ImagePath As String
    Private OverlayText As String
    Private WithEvents ButtonShoot As New Button
    Private WithEvents ButtonClose As New Button

    Public Sub New(ByVal ImagePath As String, ByVal OverlayText As String, ByVal Label1 As String, ByVal Label2 As String, ByVal Label3 As String, ByVal Label4 As String)
        Me.ImagePath = ImagePath
        Me.OverlayText = OverlayText
        Text = "Camera"
        ClientSize = New Size(240, 300)
        Dim Info As New Label
        Info.Text = String.Join(Environment.NewLine, New String() {Label1, Label2, Label3, Label4})
        Info.SetBounds(0, 0, 240, 240)
        ButtonShoot.Text = "拍照"
        ButtonShoot.SetBounds(0, 250, 120, 50)
        ButtonClose.Text = "關閉"
        ButtonClose.SetBounds(120, 250, 120, 50)
        Controls.AddRange(New Control() {Info, ButtonShoot, ButtonClose})
    End Sub

    Private Sub ButtonShoot_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonShoot.Click
        Using Frame As New Bitmap(640, 480)
            Using G As Graphics = Graphics.FromImage(Frame)
                G.Clear(Color.Gray)
                G.DrawString(OverlayText, New Font(FontFamily.GenericSansSerif, 14), Brushes.Yellow, 4, 450)
            End Using
            ' Saved through a managed stream: the path is a device path (\SDMMC\...), which only the
            ' runtime's file layer maps, not the native image library.
            Using File As New IO.FileStream(ImagePath, IO.FileMode.Create)
                Frame.Save(File, Imaging.ImageFormat.Jpeg)
            End Using
        End Using
        Close()
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonClose.Click
        Close()
    End Sub

End Class
