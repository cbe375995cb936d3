Imports System.Drawing.Imaging
Imports PdfSharp.Pdf
Imports PdfSharp.Pdf.IO

''' <summary>
''' Each test gets a new instance, so the constructor builds a fresh folder, form and three tiles,
''' and Dispose tears them down after every test.
''' </summary>
Public Class MergePanelTests
    Implements IDisposable

    ''' <summary>
    ''' A random temp subfolder keeps each test's images and output PDFs apart; Dispose deletes it
    ''' with everything in it.
    ''' </summary>
    Private ReadOnly folder As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
    Private ReadOnly main As New frmMain
    Private ReadOnly panel As MergePanel
    ''' <summary>
    ''' Paths in the order they were added; their widths 40, 30 and 20 are how the merge test
    ''' recognises each page in the written PDF.
    ''' </summary>
    Private ReadOnly images As String()

    Public Sub New()
        Directory.CreateDirectory(folder)
        ' Three formats, one of them indexed (GIF), told apart by their pixel widths.
        images = {MakeImage("a.gif", 40, 20, ImageFormat.Gif), MakeImage("b.png", 30, 30, ImageFormat.Png), MakeImage("c.jpg", 20, 40, ImageFormat.Jpeg)}
        ' Show raises the form's Load event before the panel is used, as in a real start.
        main.Show()
        panel = main.ctlMerger
        panel.AddImages(images)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        main.Dispose()
        ' Reload drops in-memory settings, so values a test typed and the form wrote back on
        ' closing do not reach the next test.
        Global.Image2PDF.My.MySettings.Default.Reload()
        Directory.Delete(folder, True)
    End Sub

    Private Function MakeImage(ByVal name As String, ByVal width As Integer, ByVal height As Integer, ByVal format As ImageFormat) As String
        Dim file As String = Path.Combine(folder, name)
        ' A solid fill gives each file real pixels; the format argument, not the extension,
        ' decides the encoding.
        Using picture As New Bitmap(width, height), graphics As Graphics = Graphics.FromImage(picture)
            graphics.Clear(Color.SteelBlue)
            picture.Save(file, format)
        End Using
        Return file
    End Function

    ''' <summary>
    ''' Tiles are read by position in the panel's control collection, which is the order Order
    ''' reports.
    ''' </summary>
    Private Function Tile(ByVal index As Integer) As ImageViewerForm
        Return CType(panel.imgPanel.Controls(index), ImageViewerForm)
    End Function

    ''' <summary>
    ''' Builds "file#title" per tile while asserting PageCount equals position plus one; titles keep
    ''' the number given when added, so moving a.gif below b.png yields "b.png#2 a.gif#1" with page
    ''' counts 1 and 2.
    ''' </summary>
    Private Function Order() As String
        Dim pages As New List(Of String)
        For index As Integer = 0 To panel.imgPanel.Controls.Count - 1
            Assert.Equal(index + 1, Tile(index).PageCount())
            pages.Add(Path.GetFileName(Tile(index).FilePath()) & "#" & Tile(index).Title())
        Next
        Return String.Join(" ", pages)
    End Function

    ''' <summary>
    ''' Clicks Merge, then pumps messages until the background worker stops, so its progress and
    ''' completion handlers run on this thread before the status label is read; if no worker
    ''' started, the loop exits at once.
    ''' </summary>
    Private Function Merge(ByVal output As String) As String
        panel.txtOutput.Text = output
        panel.btnMerge.PerformClick()
        Do While panel.bwMergeFiles.IsBusy
            Application.DoEvents()
        Loop
        Return panel.lblPage.Text
    End Function

    ''' <summary>
    ''' Takes the first XObject in the page's resources and returns its pixel /Width, or 0 when that
    ''' dictionary is empty; each merged page is expected to carry one image.
    ''' </summary>
    Private Shared Function ImageWidth(ByVal page As PdfPage) As Integer
        Dim images As PdfDictionary = page.Resources.Elements.GetDictionary("/XObject")
        For Each item As PdfItem In images.Elements.Values
            Return CType(CType(item, Advanced.PdfReference).Value, PdfDictionary).Elements.GetInteger("/Width")
        Next
        Return 0
    End Function

    <Fact>
    Public Sub AddedImagesBecomeNumberedTilesInOrder()
        ' Adding a file already present adds another tile with the next number rather than being
        ' ignored.
        panel.AddImages({images(0)})
        Assert.Equal("a.gif#1 b.png#2 c.jpg#3 a.gif#4", Order())
    End Sub

    <Fact>
    Public Sub ArrowsMovePagesButNotPastEitherEnd()
        Tile(0).NextButton.PerformClick()
        Assert.Equal("b.png#2 a.gif#1 c.jpg#3", Order())
        ' Previous on the new first tile and Next on the last tile are both no-ops, as the
        ' unchanged order shows.
        Tile(0).PreviousButton.PerformClick()
        Tile(2).NextButton.PerformClick()
        Assert.Equal("b.png#2 a.gif#1 c.jpg#3", Order())
        ' Previous on c.jpg at the end moves it above a.gif.
        Tile(2).PreviousButton.PerformClick()
        Assert.Equal("b.png#2 c.jpg#3 a.gif#1", Order())
    End Sub

    <Fact>
    Public Sub CloseRemovesPageAndRenumbers()
        Tile(0).CloseButton.PerformClick()
        Assert.Equal("b.png#2 c.jpg#3", Order())
    End Sub

    <Fact>
    Public Sub ClickOnImageShowsPreviewOfThatFile()
        ' OnClick is protected and PictureBox has no PerformClick, so it is called through
        ' reflection to raise the image's Click.
        Dim onClick = GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        onClick.Invoke(Tile(1).PreviewBox, {EventArgs.Empty})
        ' The preview opens non-modally, so the call returns and the single open preview can be
        ' found and disposed; tile 1 is b.png, hence images(1).
        Using preview As ImagePreviewForm = Application.OpenForms.OfType(Of ImagePreviewForm)().Single()
            Assert.False(preview.Modal)
            Assert.Equal(images(1), preview.PreviewPictureBox.ImageLocation)
        End Using
    End Sub

    <Fact>
    Public Sub PageSizeFillsWidthAndHeightAndSecurityTogglesPassword()
        ' Choosing a page size fills the width and height boxes in inches; password entry stays
        ' disabled until security is ticked.
        panel.cboPageSizes.SelectedIndex = 4
        Assert.Equal("8.27", panel.txtWidth.Text)
        Assert.Equal("11.69", panel.txtHeight.Text)
        Assert.False(panel.txtPassword.Enabled)
        panel.chkSecurity.Checked = True
        Assert.True(panel.txtPassword.Enabled)
    End Sub

    <Fact>
    Public Sub MergeWritesPagesInTileOrderWithSizeAndDocumentInfo()
        Dim output As String = Path.Combine(folder, "out.pdf")
        ' Moving c.jpg up gives the order a.gif, c.jpg, b.png, whose widths 40, 20, 30 are checked
        ' below.
        Tile(2).PreviousButton.PerformClick()
        panel.txtWidth.Text = "5"
        panel.txtHeight.Text = "7"
        panel.txtAuthor.Text = "Ann Author"
        panel.txtTitle.Text = "The Title"
        panel.txtSubject.Text = "Subject"
        panel.txtKeywords.Text = "one two"
        Assert.StartsWith("Done", Merge(output))
        Assert.Equal(100, panel.ProgressBar2.Value)

        Using document As PdfDocument = PdfReader.Open(output, PdfDocumentOpenMode.Import)
            Assert.Equal({40, 20, 30}, document.Pages.Cast(Of PdfPage)().Select(Function(page) ImageWidth(page)))
            ' Width and height typed as 5 and 7 become the page size in inches, compared to two
            ' decimal places.
            Assert.Equal(5.0, document.Pages(0).Width.Inch, 2)
            Assert.Equal(7.0, document.Pages(2).Height.Inch, 2)
            Assert.Equal("Ann Author", document.Info.Author)
            Assert.Equal("The Title", document.Info.Title)
            Assert.Equal("Subject", document.Info.Subject)
            Assert.Equal("one two", document.Info.Keywords)
        End Using
    End Sub

    <Fact>
    Public Sub MergeWithSecurityNeedsThePassword()
        Dim output As String = Path.Combine(folder, "secret.pdf")
        panel.chkSecurity.Checked = True
        panel.txtPassword.Text = "s3cret"
        Assert.StartsWith("Done", Merge(output))
        ' Without the password opening fails; with it all three pages are there.
        Assert.ThrowsAny(Of Exception)(Function() PdfReader.Open(output, PdfDocumentOpenMode.Import))
        Using document As PdfDocument = PdfReader.Open(output, "s3cret", PdfDocumentOpenMode.Import)
            Assert.Equal(3, document.PageCount)
        End Using
    End Sub

    <Fact>
    Public Sub MergeRefusesWithoutOutputOrPages()
        ' An empty output path is refused while three pages are still present.
        Assert.StartsWith("No output file", Merge(""))
        Dim output As String = Path.Combine(folder, "none.pdf")
        ' Closing tile 0 three times removes every page, and the refused merge writes no file.
        For index As Integer = 0 To 2
            Tile(0).CloseButton.PerformClick()
        Next
        Assert.StartsWith("No pages", Merge(output))
        Assert.False(File.Exists(output))
    End Sub

    <Fact>
    Public Sub FieldsGoBackIntoSettingsAndReturnAfterClosing()
        panel.txtAuthor.Text = "Kept Author"
        panel.txtKeywords.Text = "kept"
        panel.txtTop.Text = "1.5"
        main.Close()
        ' What My.Application's shutdown will save, the untouched margins included.
        Dim saved = Global.Image2PDF.My.MySettings.Default.PropertyValues
        ' Closing the main form already copied the fields into the in-memory settings, the
        ' unedited right margin as .25.
        Assert.Equal("Kept Author", saved("Author").SerializedValue)
        Assert.Equal(".25", saved("MarginRight").SerializedValue)
        ' A second form in the same process reads its boxes back from those settings.
        Using restarted As New frmMain
            restarted.Show()
            Assert.Equal("Kept Author", restarted.ctlMerger.txtAuthor.Text)
            Assert.Equal("kept", restarted.ctlMerger.txtKeywords.Text)
            Assert.Equal("1.5", restarted.ctlMerger.txtTop.Text)
            Assert.Equal(".25", restarted.ctlMerger.txtRight.Text)
        End Using
    End Sub

End Class
