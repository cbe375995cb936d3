Imports PdfSharp.Drawing
Imports PdfSharp.Pdf

Partial Public NotInheritable Class MergePanel

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        AddHandler Load, AddressOf MergePanel_Load
        AddHandler Resize, AddressOf MergePanel_Resize
    End Sub

    Private Sub MergePanel_Load(ByVal sender As Object, ByVal e As EventArgs)
        cboPageSizes.DisplayMember = "Display"
        cboPageSizes.ValueMember = "Value"
        ' Each Value is width x height in inches, in the form that
        ' cboPageSizes_SelectedIndexChanged splits on 'x'.
        cboPageSizes.DataSource = New PrinterItem() { _
            New PrinterItem("Letter (8.5 x 11 in)", "8.5x11"), _
            New PrinterItem("Legal (8.5 x 14 in)", "8.5x14"), _
            New PrinterItem("Tabloid (11 x 17 in)", "11x17"), _
            New PrinterItem("A3 (297 x 420 mm)", "11.69x16.54"), _
            New PrinterItem("A4 (210 x 297 mm)", "8.27x11.69"), _
            New PrinterItem("A5 (148 x 210 mm)", "5.83x8.27")}

        ' Each field shows its setting and writes every change back to it.
        BindSetting(txtAuthor, "Author")
        BindSetting(txtTitle, "Title")
        BindSetting(txtSubject, "Subject")
        BindSetting(txtKeywords, "Keyword")
        BindSetting(txtTop, "MarginTop")
        BindSetting(txtBottom, "MarginBottom")
        BindSetting(txtLeft, "MarginLeft")
        BindSetting(txtRight, "MarginRight")
    End Sub

    ''' <summary>
    ''' The lambda captures field and settingName, so each call keeps its own field writing to its
    ''' own setting.
    ''' </summary>
    Private Sub BindSetting(ByVal field As TextBox, ByVal settingName As String)
        ' The handler comes first so that the value shown is written back too: Mono saves a
        ' setting that still holds its default as empty.
        AddHandler field.TextChanged, Sub() My.Settings(settingName) = field.Text
        field.Text = CStr(My.Settings(settingName))
    End Sub

    Private Sub MergePanel_Resize(ByVal sender As Object, ByVal e As EventArgs)
        ' The settings column keeps the width of its tabs; the page tiles take the rest.
        Dim settingsWidth As Integer = TabControl1.Right + TabControl1.Left + SplitContainer4.SplitterWidth
        ' Below this width the splitter stays where it is, so the tiles panel never shrinks under
        ' Panel1MinSize.
        If Width > SplitContainer4.Panel1MinSize + settingsWidth Then
            SplitContainer4.SplitterDistance = Width - settingsWidth
        End If
    End Sub

#Region " // Pages "

    Private Sub btnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelect.Click
        Using dialog As New OpenFileDialog
            dialog.Multiselect = True
            dialog.Filter = "Images (*.jpg;*.jpeg;*.png;*.gif;*.bmp;*.tif;*.tiff)|*.jpg;*.jpeg;*.png;*.gif;*.bmp;*.tif;*.tiff"
            If dialog.ShowDialog() = DialogResult.OK Then
                AddImages(dialog.FileNames)
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Adds a page tile for each file, in the given order, after the pages already there.
    ''' </summary>
    Friend Sub AddImages(ByVal files As String())
        For Each file As String In files
            Dim tile As New ImageViewerForm(file, file)
            ' The title is the tile's position when added, for example '4' after three existing
            ' tiles. NumberPages later updates PageCount, not the title.
            tile.Title(CStr(imgPanel.Controls.Count + 1))
            AddHandler tile.PreviousRequested, AddressOf Tile_PreviousRequested
            AddHandler tile.NextRequested, AddressOf Tile_NextRequested
            AddHandler tile.CloseRequested, AddressOf Tile_CloseRequested
            AddHandler tile.ImageClicked, AddressOf Tile_ImageClicked
            imgPanel.Controls.Add(tile)
        Next
        ' Renumbering once after the batch gives every tile its position in Controls order,
        ' starting at 1.
        NumberPages()
    End Sub

    Private Sub NumberPages()
        For index As Integer = 0 To imgPanel.Controls.Count - 1
            CType(imgPanel.Controls(index), ImageViewerForm).PageCount(index + 1)
        Next
    End Sub

    Private Sub MovePage(ByVal tile As Control, ByVal offset As Integer)
        ' offset is -1 or +1 from the tile handlers. A target outside 0..Count-1, such as moving
        ' the first tile back, is ignored.
        Dim index As Integer = imgPanel.Controls.GetChildIndex(tile) + offset
        If index >= 0 AndAlso index < imgPanel.Controls.Count Then
            imgPanel.Controls.SetChildIndex(tile, index)
            NumberPages()
        End If
    End Sub

    Private Sub Tile_PreviousRequested(ByVal sender As Object, ByVal e As EventArgs)
        MovePage(CType(sender, Control), -1)
    End Sub

    Private Sub Tile_NextRequested(ByVal sender As Object, ByVal e As EventArgs)
        MovePage(CType(sender, Control), 1)
    End Sub

    Private Sub Tile_CloseRequested(ByVal sender As Object, ByVal e As EventArgs)
        ' Disposing a control removes it from imgPanel.Controls, so the remaining tiles are
        ' renumbered to close the gap.
        CType(sender, Control).Dispose()
        NumberPages()
    End Sub

    Private Sub Tile_ImageClicked(ByVal sender As Object, ByVal e As EventArgs)
        ' Each click opens a new modeless preview, which disposes itself when its picture is
        ' clicked.
        Dim preview As New ImagePreviewForm(CType(sender, ImageViewerForm).FilePath())
        preview.Show()
    End Sub

#End Region

#Region " // Settings and output "

    Private Sub cboPageSizes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPageSizes.SelectedIndexChanged
        ' For example, A4's '8.27x11.69' splits into 8.27 and 11.69.
        Dim size As String() = CStr(cboPageSizes.SelectedValue).Split("x"c)
        txtWidth.Text = size(0)
        txtHeight.Text = size(1)
    End Sub

    Private Sub chkSecurity_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSecurity.CheckedChanged
        txtPassword.Enabled = chkSecurity.Checked
    End Sub

    Private Sub btnBrowser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrowser.Click
        Using dialog As New SaveFileDialog
            dialog.Filter = "PDF files (*.pdf)|*.pdf"
            If dialog.ShowDialog() = DialogResult.OK Then
                txtOutput.Text = dialog.FileName
            End If
        End Using
    End Sub

#End Region

#Region " // Merge "

    Private Sub btnMerge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMerge.Click
        ' The checks run in order and the first failure is reported in lblPage. A click while a
        ' merge runs does nothing.
        If imgPanel.Controls.Count = 0 Then
            lblPage.Text = "No pages to merge: add images first."
        ElseIf txtOutput.Text = String.Empty Then
            lblPage.Text = "No output file: choose where to save the PDF."
        ElseIf Not bwMergeFiles.IsBusy Then
            ' Paths are collected in Controls order, so the page order set by MovePage is the
            ' order of pages in the PDF.
            Dim files As New List(Of String)
            For Each tile As ImageViewerForm In imgPanel.Controls
                files.Add(tile.FilePath())
            Next
            bwMergeFiles.RunWorkerAsync(files)
        End If
    End Sub

    ''' <summary>
    ''' Writes one page per file, each image scaled to fit inside the margins (all sizes in inches).
    ''' </summary>
    Private Sub bwMergeFiles_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bwMergeFiles.DoWork
        Dim files As List(Of String) = CType(e.Argument, List(Of String))
        Using document As New PdfDocument
            document.Info.Author = txtAuthor.Text
            document.Info.Title = txtTitle.Text
            document.Info.Subject = txtSubject.Text
            document.Info.Keywords = txtKeywords.Text
            If chkSecurity.Checked Then
                document.SecuritySettings.UserPassword = txtPassword.Text
            End If

            ' Every page has the same size and margins.
            Dim pageWidth As XUnit = XUnit.FromInch(Val(txtWidth.Text))
            Dim pageHeight As XUnit = XUnit.FromInch(Val(txtHeight.Text))
            Dim left As Double = XUnit.FromInch(Val(txtLeft.Text)).Point
            Dim top As Double = XUnit.FromInch(Val(txtTop.Text)).Point
            ' With half-inch margins on Letter, the drawing box is 612 - 36 - 36 = 540 by 792 - 36
            ' - 36 = 720 points.
            Dim boxWidth As Double = pageWidth.Point - left - XUnit.FromInch(Val(txtRight.Text)).Point
            Dim boxHeight As Double = pageHeight.Point - top - XUnit.FromInch(Val(txtBottom.Text)).Point

            For index As Integer = 0 To files.Count - 1
                ' Integer division reports the start of each page: four files give 0, 25, 50 and
                ' 75, and RunWorkerCompleted sets 100.
                bwMergeFiles.ReportProgress(index * 100 \ files.Count, String.Format("Page {0} of {1}", index + 1, files.Count))
                Dim page As PdfPage = document.AddPage()
                page.Width = pageWidth
                page.Height = pageHeight

                ' Drawn from a 32-bit copy: PDFsharp can't read indexed images (GIF, palette PNG) under Mono.
                Using source As Image = Image.FromFile(files(index)), copy As New Bitmap(source), stream As New System.IO.MemoryStream
                    ' The copy is re-encoded as PNG into memory and PDFsharp loads it from there,
                    ' leaving the source file untouched.
                    copy.Save(stream, System.Drawing.Imaging.ImageFormat.Png)
                    Using picture As XImage = XImage.FromStream(stream), graphics As XGraphics = XGraphics.FromPdfPage(page)
                        ' The image is fitted inside the box with its aspect ratio kept, one pixel
                        ' taken as one point. A 1080 x 720 image in a 540 x 720 box scales by
                        ' min(0.5, 1) = 0.5 to 540 x 360.
                        Dim scale As Double = Math.Min(boxWidth / picture.PixelWidth, boxHeight / picture.PixelHeight)
                        Dim width As Double = picture.PixelWidth * scale
                        Dim height As Double = picture.PixelHeight * scale
                        ' The image is centred in the box: 360 points tall in a 720 box sits (720
                        ' - 360) / 2 = 180 points below the top margin.
                        graphics.DrawImage(picture, left + (boxWidth - width) / 2, top + (boxHeight - height) / 2, width, height)
                    End Using
                End Using
            Next
            ' The file is written only after every page is drawn. An exception from any page skips
            ' the save and reaches RunWorkerCompleted as e.Error.
            document.Save(txtOutput.Text)
        End Using
    End Sub

    Private Sub bwMergeFiles_ProgressChanged(ByVal sender As Object, ByVal e As System.ComponentModel.ProgressChangedEventArgs) Handles bwMergeFiles.ProgressChanged
        ' Runs on the thread that owns the form, so the controls can be updated directly.
        ProgressBar2.Value = e.ProgressPercentage
        lblPage.Text = CStr(e.UserState)
    End Sub

    Private Sub bwMergeFiles_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bwMergeFiles.RunWorkerCompleted
        If e.Error IsNot Nothing Then
            lblPage.Text = "Merge failed: " & e.Error.Message
        Else
            ProgressBar2.Value = 100
            lblPage.Text = "Done: " & txtOutput.Text
        End If
    End Sub

#End Region

#Region " // Printer Item Class "

    ''' <summary>
    ''' Display and Value are the property names cboPageSizes uses as DisplayMember and ValueMember,
    ''' so renaming either breaks the binding.
    ''' </summary>
    Private Class PrinterItem

        Private m_Display As String
        Private m_Value As String

        Public Sub New(ByVal Display As String, ByVal Value As String)
            Me.m_Display = Display
            Me.m_Value = Value
        End Sub

        Public ReadOnly Property Display() As String
            Get
                Return Me.m_Display
            End Get

        End Property

        Public ReadOnly Property Value() As String
            Get
                Return Me.m_Value
            End Get
        End Property

    End Class

#End Region
End Class
