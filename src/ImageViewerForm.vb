''' <summary>
''' Shows one image in a form: the constructor loads a thumbnail into PreviewBox, keeps the full
''' file path in the form's Tag and shows that name without its extension. The previous, next, close
''' and image-click controls do no navigation themselves; each raises an event with the form as
''' sender, so the owner decides what happens. Paired getter and setter methods let the owner change
''' the path, image and page numbers later, and the setters refresh the label and picture the way
''' the constructor does.
''' </summary>
Public NotInheritable Class ImageViewerForm

    Public Event PreviousRequested As ObjectEventCallback
    Public Event NextRequested As ObjectEventCallback
    Public Event CloseRequested As ObjectEventCallback
    Public Event ImageClicked As ObjectEventCallback

    ''' <summary>
    ''' Page numbers are kept as strings, so the Integer overloads of PageCount convert on every
    ''' read and write.
    ''' </summary>
    Dim _NewPageNumber As String
    Dim _OriginalPageNumber As String
    Dim _ImagePath As String

    Public Sub New(ByVal Filepath As String, ByVal ThumbnailFilepath As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        PreviewBox.Load(ThumbnailFilepath)
        Tag = Filepath
        FileNameLabel.Text = System.IO.Path.GetFileNameWithoutExtension(Filepath)
        _ImagePath = ThumbnailFilepath

    End Sub


    Private Sub PreviousButton_Click(sender As System.Object, e As System.EventArgs) Handles PreviousButton.Click
        RaiseEvent PreviousRequested(Me, e)
    End Sub

    Private Sub NextButton_Click(sender As System.Object, e As System.EventArgs) Handles NextButton.Click
        RaiseEvent NextRequested(Me, e)
    End Sub

    Private Sub CloseButton_Click(sender As System.Object, e As System.EventArgs) Handles CloseButton.Click
        RaiseEvent CloseRequested(Me, e)
    End Sub

    Private Sub PreviewBox_Click(sender As System.Object, e As System.EventArgs) Handles PreviewBox.Click
        RaiseEvent ImageClicked(Me, e)
    End Sub

    Public Function PageCount() As Integer
        Return _NewPageNumber
    End Function

    Public Sub PageCount(ByVal PageNumber As Integer)
        _NewPageNumber = PageNumber
        PageCountLabel.Text = _NewPageNumber
    End Sub

    Public Function Title() As String
        Return _OriginalPageNumber
    End Function

    Public Sub Title(ByVal PageNumber As String)
        _OriginalPageNumber = PageNumber
    End Sub

    Public Function ImagePath() As String
        Return _ImagePath
    End Function

    Public Sub ImagePath(ByVal ImageFilepath As String)
        ' The picture is loaded before the path is stored, so if Load throws, ImagePath still
        ' returns the previous path.
        PreviewBox.Load(ImageFilepath)
        _ImagePath = ImageFilepath
    End Sub

    Public Function FilePath() As String
        Return Tag
    End Function

    Public Sub FilePath(ByVal Filepath As String)
        Tag = Filepath
        FileNameLabel.Text = System.IO.Path.GetFileNameWithoutExtension(Filepath)
    End Sub


End Class
