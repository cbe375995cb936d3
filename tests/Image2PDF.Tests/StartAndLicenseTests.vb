<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Tests share one registry key and the application's settings, which is why test parallelization
''' is turned off for the assembly.
''' </summary>
Public Class StartAndLicenseTests
    Implements IDisposable

    ''' <summary>
    ''' Must equal what LicenseValidator.GetProductCode returns, because AboutMS stores the key
    ''' under that code and StoredKey reads it back here.
    ''' </summary>
    Private Const ProductCode As String = "GFL Demo [GiT]"
    Private ReadOnly main As New frmMain

    Public Sub New()
        ' Start as a new user would: no licence key stored.
        Application.CommonAppDataRegistry.DeleteSubKeyTree(ProductCode, False)
        main.Show()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Application.CommonAppDataRegistry.DeleteSubKeyTree(ProductCode, False)
        main.Dispose()
    End Sub

    Private Function StoredKey() As String
        ' "#" comes back when no key value is stored, which lets the empty-key test tell a stored
        ' key from none.
        Return RegistryStore.GetRegistryValue(ProductCode, "", "#", False)
    End Function

    <Fact>
    Public Sub StartShowsUnlicensedTitleAndSettings()
        Dim settings = Global.Image2PDF.My.MySettings.Default
        ' With no key stored the title carries the unlicensed wording.
        Assert.Equal("Image2PDF - Image to PDF Torture 1", main.Text)
        Assert.Equal(settings.MarginTop, main.ctlMerger.txtTop.Text)
        Assert.Equal(settings.MarginRight, main.ctlMerger.txtRight.Text)
        Assert.Equal(settings.Author, main.ctlMerger.txtAuthor.Text)
        Assert.Equal(6, main.ctlMerger.cboPageSizes.Items.Count)
    End Sub

    <Fact>
    Public Sub AboutStoresKeyButLicenceStaysExpired()
        Using about As New AboutMS
            about.Show()
            about.txtKey.Text = "ABCD-1234"
            about.btnRegister.PerformClick()
            ' The key is written even though validation still reports the licence as expired.
            Assert.Equal("ABCD-1234", StoredKey())
            Assert.True(LicenseValidator.IsExpired())
            Assert.Contains("expired", about.lblStatus.Text)
        End Using
    End Sub

    <Fact>
    Public Sub AboutStoresNothingForEmptyKey()
        Using about As New AboutMS
            about.Show()
            about.btnRegister.PerformClick()
            Assert.Equal("#", StoredKey())
            Assert.Contains("nothing was stored", about.lblStatus.Text)
        End Using
    End Sub

End Class
