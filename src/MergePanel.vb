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
        cboPageSizes.DataSource = New PrinterItem() { _
            New PrinterItem("Letter (8.5 x 11 in)", "8.5x11"), _
            New PrinterItem("Legal (8.5 x 14 in)", "8.5x14"), _
            New PrinterItem("Tabloid (11 x 17 in)", "11x17"), _
            New PrinterItem("A3 (297 x 420 mm)", "11.69x16.54"), _
            New PrinterItem("A4 (210 x 297 mm)", "8.27x11.69"), _
            New PrinterItem("A5 (148 x 210 mm)", "5.83x8.27")}

        ' Each field shows its setting and writes every change back to it.
        BindSetting(txtAthor, "Author")
        BindSetting(txtTitle, "Title")
        BindSetting(txtSubject, "Subject")
        BindSetting(txtKeywords, "Keyword")
        BindSetting(txtTop, "MarginTop")
        BindSetting(txtBottom, "MarginBottom")
        BindSetting(txtLeft, "MarginLeft")
        BindSetting(txtRight, "MarginRight")
    End Sub

    Private Sub BindSetting(ByVal field As TextBox, ByVal settingName As String)
        field.DataBindings.Add("Text", My.Settings, settingName, True, DataSourceUpdateMode.OnPropertyChanged)
    End Sub

    Private Sub MergePanel_Resize(ByVal sender As Object, ByVal e As EventArgs)
        ' The settings column keeps the width of its tabs; the page tiles take the rest.
        Dim settingsWidth As Integer = TabControl1.Right + TabControl1.Left + SplitContainer4.SplitterWidth
        If Width > SplitContainer4.Panel1MinSize + settingsWidth Then
            SplitContainer4.SplitterDistance = Width - settingsWidth
        End If
    End Sub

#Region " // Printer Item Class "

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
