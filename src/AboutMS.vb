''' <summary>
''' About dialog: product, version, product code and licence state; takes a licence key.
''' </summary>
Public NotInheritable Class AboutMS

    Private Sub AboutMS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblProduct.Text = My.Application.Info.ProductName & " " & My.Application.Info.Version.ToString()
        lblProductCode.Text = "Product code: " & LicenseValidator.GetProductCode()
        ShowLicenseState()
    End Sub

    Private Sub btnRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegister.Click
        If txtKey.Text = String.Empty Then
            lblStatus.Text = "No licence key entered; nothing was stored."
            Return
        End If

        ' ValidateLicense reads the key stored under the product code.
        RegistryStore.SetRegistryValue(LicenseValidator.GetProductCode(), "", txtKey.Text)
        LicenseValidator.ValidateLicense(True)
        ShowLicenseState()
    End Sub

    Private Sub ShowLicenseState()
        If LicenseValidator.IsExpired() Then
            lblStatus.Text = "Licence: not valid (expired)"
        Else
            lblStatus.Text = "Licence: valid"
        End If
    End Sub

End Class
