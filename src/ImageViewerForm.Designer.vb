<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImageViewerForm
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.CloseButton = New System.Windows.Forms.Button()
        Me.NextButton = New System.Windows.Forms.Button()
        Me.PreviousButton = New System.Windows.Forms.Button()
        Me.PreviewBox = New System.Windows.Forms.PictureBox()
        Me.FileNameLabel = New System.Windows.Forms.Label()
        Me.PageCountCaption = New System.Windows.Forms.Label()
        Me.FileNameCaption = New System.Windows.Forms.Label()
        Me.PageCountLabel = New System.Windows.Forms.Label()
        CType(Me.PreviewBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'CloseButton
        '
        Me.CloseButton.AutoSize = True
        Me.CloseButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.CloseButton.FlatAppearance.BorderSize = 0
        Me.CloseButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CloseButton.Image = Global.Image2PDF.My.Resources.Resources.wrong_22x22
        Me.CloseButton.Location = New System.Drawing.Point(227, 126)
        Me.CloseButton.Name = "CloseButton"
        Me.CloseButton.Size = New System.Drawing.Size(22, 23)
        Me.CloseButton.TabIndex = 3
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'NextButton
        '
        Me.NextButton.AutoSize = True
        Me.NextButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.NextButton.FlatAppearance.BorderSize = 0
        Me.NextButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.NextButton.Image = Global.Image2PDF.My.Resources.Resources.arrow_forward
        Me.NextButton.Location = New System.Drawing.Point(151, 126)
        Me.NextButton.Name = "NextButton"
        Me.NextButton.Size = New System.Drawing.Size(22, 22)
        Me.NextButton.TabIndex = 2
        Me.NextButton.UseVisualStyleBackColor = True
        '
        'PreviousButton
        '
        Me.PreviousButton.AutoSize = True
        Me.PreviousButton.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PreviousButton.FlatAppearance.BorderSize = 0
        Me.PreviousButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.PreviousButton.Image = Global.Image2PDF.My.Resources.Resources.arrow_back
        Me.PreviousButton.Location = New System.Drawing.Point(118, 126)
        Me.PreviousButton.Name = "PreviousButton"
        Me.PreviousButton.Size = New System.Drawing.Size(22, 22)
        Me.PreviousButton.TabIndex = 1
        Me.PreviousButton.UseVisualStyleBackColor = True
        '
        'PreviewBox
        '
        Me.PreviewBox.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PreviewBox.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PreviewBox.Location = New System.Drawing.Point(3, 3)
        Me.PreviewBox.Name = "PreviewBox"
        Me.PreviewBox.Size = New System.Drawing.Size(111, 145)
        Me.PreviewBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PreviewBox.TabIndex = 0
        Me.PreviewBox.TabStop = False
        '
        'FileNameLabel
        '
        Me.FileNameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FileNameLabel.Location = New System.Drawing.Point(118, 19)
        Me.FileNameLabel.Name = "FileNameLabel"
        Me.FileNameLabel.Size = New System.Drawing.Size(133, 75)
        Me.FileNameLabel.TabIndex = 4
        Me.FileNameLabel.Text = "Label1"
        '
        'PageCountCaption
        '
        Me.PageCountCaption.AutoSize = True
        Me.PageCountCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PageCountCaption.Location = New System.Drawing.Point(118, 107)
        Me.PageCountCaption.Name = "PageCountCaption"
        Me.PageCountCaption.Size = New System.Drawing.Size(84, 13)
        Me.PageCountCaption.TabIndex = 5
        Me.PageCountCaption.Text = "New Page: #"
        '
        'FileNameCaption
        '
        Me.FileNameCaption.AutoSize = True
        Me.FileNameCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FileNameCaption.Location = New System.Drawing.Point(118, 3)
        Me.FileNameCaption.Name = "FileNameCaption"
        Me.FileNameCaption.Size = New System.Drawing.Size(76, 13)
        Me.FileNameCaption.TabIndex = 6
        Me.FileNameCaption.Text = "Full Filename"
        '
        'PageCountLabel
        '
        Me.PageCountLabel.AutoSize = True
        Me.PageCountLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PageCountLabel.Location = New System.Drawing.Point(196, 108)
        Me.PageCountLabel.Name = "PageCountLabel"
        Me.PageCountLabel.Size = New System.Drawing.Size(28, 13)
        Me.PageCountLabel.TabIndex = 7
        Me.PageCountLabel.Text = "00#"
        '
        'ImageViewerForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.PageCountLabel)
        Me.Controls.Add(Me.FileNameCaption)
        Me.Controls.Add(Me.PageCountCaption)
        Me.Controls.Add(Me.FileNameLabel)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.NextButton)
        Me.Controls.Add(Me.PreviousButton)
        Me.Controls.Add(Me.PreviewBox)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "ImageViewerForm"
        Me.Size = New System.Drawing.Size(254, 153)
        CType(Me.PreviewBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PreviewBox As System.Windows.Forms.PictureBox
    Friend WithEvents PreviousButton As System.Windows.Forms.Button
    Friend WithEvents NextButton As System.Windows.Forms.Button
    Friend WithEvents CloseButton As System.Windows.Forms.Button
    Friend WithEvents FileNameLabel As System.Windows.Forms.Label
    Friend WithEvents PageCountCaption As System.Windows.Forms.Label
    Friend WithEvents FileNameCaption As System.Windows.Forms.Label
    Friend WithEvents PageCountLabel As System.Windows.Forms.Label

End Class
