<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AboutBox
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LayoutPanel As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents LogoPicture As System.Windows.Forms.PictureBox
    Friend WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents VersionLabel As System.Windows.Forms.Label
    Friend WithEvents DescriptionBox As System.Windows.Forms.TextBox
    Friend WithEvents OkButton As System.Windows.Forms.Button
    Friend WithEvents CopyrightLabel As System.Windows.Forms.Label
    Friend WithEvents WebsiteLink As System.Windows.Forms.LinkLabel

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LayoutPanel = New System.Windows.Forms.TableLayoutPanel()
        Me.LogoPicture = New System.Windows.Forms.PictureBox()
        Me.TitleLabel = New System.Windows.Forms.Label()
        Me.VersionLabel = New System.Windows.Forms.Label()
        Me.CopyrightLabel = New System.Windows.Forms.Label()
        Me.DescriptionBox = New System.Windows.Forms.TextBox()
        Me.OkButton = New System.Windows.Forms.Button()
        Me.WebsiteLink = New System.Windows.Forms.LinkLabel()
        Me.LayoutPanel.SuspendLayout()
        CType(Me.LogoPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutPanel
        '
        Me.LayoutPanel.ColumnCount = 2
        Me.LayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 33.0!))
        Me.LayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 67.0!))
        Me.LayoutPanel.Controls.Add(Me.LogoPicture, 0, 0)
        Me.LayoutPanel.Controls.Add(Me.TitleLabel, 1, 0)
        Me.LayoutPanel.Controls.Add(Me.VersionLabel, 1, 1)
        Me.LayoutPanel.Controls.Add(Me.CopyrightLabel, 1, 2)
        Me.LayoutPanel.Controls.Add(Me.DescriptionBox, 1, 4)
        Me.LayoutPanel.Controls.Add(Me.OkButton, 1, 5)
        Me.LayoutPanel.Controls.Add(Me.WebsiteLink, 1, 3)
        Me.LayoutPanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutPanel.Location = New System.Drawing.Point(9, 8)
        Me.LayoutPanel.Name = "TableLayoutPanel1"
        Me.LayoutPanel.RowCount = 6
        Me.LayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.LayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.LayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.LayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.LayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.LayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 10.0!))
        Me.LayoutPanel.Size = New System.Drawing.Size(396, 239)
        Me.LayoutPanel.TabIndex = 0
        '
        'LogoPicture
        '
        Me.LogoPicture.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LogoPicture.Image = My.Resources.GetBitmap24()
        Me.LogoPicture.Location = New System.Drawing.Point(3, 3)
        Me.LogoPicture.Name = "LogoPictureBox"
        Me.LayoutPanel.SetRowSpan(Me.LogoPicture, 6)
        Me.LogoPicture.Size = New System.Drawing.Size(124, 233)
        Me.LogoPicture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LogoPicture.TabIndex = 0
        Me.LogoPicture.TabStop = False
        '
        'TitleLabel
        '
        Me.TitleLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TitleLabel.Location = New System.Drawing.Point(136, 0)
        Me.TitleLabel.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
        Me.TitleLabel.MaximumSize = New System.Drawing.Size(0, 16)
        Me.TitleLabel.Name = "LabelProductName"
        Me.TitleLabel.Size = New System.Drawing.Size(257, 16)
        Me.TitleLabel.TabIndex = 0
        Me.TitleLabel.Text = "プロダクト名"
        Me.TitleLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'VersionLabel
        '
        Me.VersionLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.VersionLabel.Location = New System.Drawing.Point(136, 23)
        Me.VersionLabel.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
        Me.VersionLabel.MaximumSize = New System.Drawing.Size(0, 16)
        Me.VersionLabel.Name = "LabelVersion"
        Me.VersionLabel.Size = New System.Drawing.Size(257, 16)
        Me.VersionLabel.TabIndex = 0
        Me.VersionLabel.Text = "バージョン"
        Me.VersionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CopyrightLabel
        '
        Me.CopyrightLabel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.CopyrightLabel.Location = New System.Drawing.Point(136, 46)
        Me.CopyrightLabel.Margin = New System.Windows.Forms.Padding(6, 0, 3, 0)
        Me.CopyrightLabel.MaximumSize = New System.Drawing.Size(0, 16)
        Me.CopyrightLabel.Name = "LabelCopyright"
        Me.CopyrightLabel.Size = New System.Drawing.Size(257, 16)
        Me.CopyrightLabel.TabIndex = 0
        Me.CopyrightLabel.Text = "著作権"
        Me.CopyrightLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DescriptionBox
        '
        Me.DescriptionBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DescriptionBox.Location = New System.Drawing.Point(136, 95)
        Me.DescriptionBox.Margin = New System.Windows.Forms.Padding(6, 3, 3, 3)
        Me.DescriptionBox.Multiline = True
        Me.DescriptionBox.Name = "TextBoxDescription"
        Me.DescriptionBox.ReadOnly = True
        Me.DescriptionBox.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.DescriptionBox.Size = New System.Drawing.Size(257, 113)
        Me.DescriptionBox.TabIndex = 0
        Me.DescriptionBox.TabStop = False
        Me.DescriptionBox.Text = "説明"
        '
        'OkButton
        '
        Me.OkButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OkButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.OkButton.Location = New System.Drawing.Point(318, 215)
        Me.OkButton.Name = "OKButton"
        Me.OkButton.Size = New System.Drawing.Size(75, 21)
        Me.OkButton.TabIndex = 0
        Me.OkButton.Text = "閉じる"
        '
        'WebsiteLink
        '
        Me.WebsiteLink.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebsiteLink.Location = New System.Drawing.Point(133, 69)
        Me.WebsiteLink.Name = "LinkLabel1"
        Me.WebsiteLink.Size = New System.Drawing.Size(260, 23)
        Me.WebsiteLink.TabIndex = 1
        Me.WebsiteLink.TabStop = True
        Me.WebsiteLink.Text = "Developer-WebPage"
        Me.WebsiteLink.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'AboutBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.OkButton
        Me.ClientSize = New System.Drawing.Size(414, 255)
        Me.Controls.Add(Me.LayoutPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AboutBox1"
        Me.Padding = New System.Windows.Forms.Padding(9, 8, 9, 8)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "AboutBox1"
        Me.LayoutPanel.ResumeLayout(False)
        Me.LayoutPanel.PerformLayout()
        CType(Me.LogoPicture, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
