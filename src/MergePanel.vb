Partial Public NotInheritable Class MergePanel

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
        AddHandler Load, AddressOf MergePanel_Load
        AddHandler Resize, AddressOf MergePanel_Resize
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
