''' <summary>
''' frmMain ist das Hauptfenster,
''' hier berücksichtigen wir nur den Macher
''' der PDF's und verlegen alles weitere
''' in einige Module
''' </summary>
Public Class frmMain
#Region "Form Control"

    ''' <summary>
    ''' My.Application shuts down after this form closes and saves My.Settings then.
    ''' </summary>
    Private Sub frmMain_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed

        'we have no extra cleanup

    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        System.Windows.Forms.Control.CheckForIllegalCrossThreadCalls = False
        'We will set some initial values
        LicenseValidator.SetProductCode("GFL Demo [GiT]")
        ' The product code must be set before the licence is validated.
        LicenseValidator.ValidateLicense(True)

        If LicenseValidator.IsExpired() Then
            Me.Text = "Image2PDF - Image to PDF Torture 1"
        Else
            Me.Text = "Image2PDF - Image to PDF Torture 2"
        End If
    End Sub
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

        Call LicenseValidator.ShowAboutDialog()

        ' Read again after the dialog so the title shows the current licence state; keep these
        ' texts matching frmMain_Load.
        If LicenseValidator.IsExpired() Then
            Me.Text = "Image2PDF - Image to PDF Torture 1"
        Else
            Me.Text = "Image2PDF - Image to PDF Torture 2"
        End If

    End Sub

#End Region
End Class
