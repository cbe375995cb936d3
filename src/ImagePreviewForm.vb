Partial Public NotInheritable Class ImagePreviewForm

    Private m_ImagePath As String

    Public Sub New(ByVal imgPath As String)
        m_ImagePath = imgPath
        InitializeComponent()
    End Sub

    Private Sub ImagePreviewForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The form's outer size is set to the image's pixel size, then the form is centred on the
        ' primary screen's working area.
        Me.PreviewPictureBox.Load(m_ImagePath)
        Me.Width = Me.PreviewPictureBox.Image.Width
        Me.Height = Me.PreviewPictureBox.Image.Height
        ' For a 1040-pixel-high working area and a 400-pixel-high form, Top becomes 520 - 200 =
        ' 320.
        Me.Top = CInt(((System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Height / 2) - (Me.Height / 2)))
        Me.Left = CInt(((System.Windows.Forms.Screen.PrimaryScreen.WorkingArea.Width / 2) - (Me.Width / 2)))
    End Sub

    Private Sub PreviewPictureBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreviewPictureBox.Click
        ' Clicking the picture disposes the form, which closes it.
        Me.Dispose()
    End Sub
End Class
