<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ErrorForm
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

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ErrorIcon = New System.Windows.Forms.PictureBox()
        Me.MessageLabel = New System.Windows.Forms.Label()
        Me.DetailsLabel = New System.Windows.Forms.Label()
        Me.DetailsBox = New System.Windows.Forms.TextBox()
        Me.CloseButton = New System.Windows.Forms.Button()
        CType(Me.ErrorIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ErrorIcon
        '
        Me.ErrorIcon.Location = New System.Drawing.Point(13, 13)
        Me.ErrorIcon.Name = "BoxPictureErrorIcon"
        Me.ErrorIcon.Size = New System.Drawing.Size(32, 32)
        Me.ErrorIcon.TabIndex = 0
        Me.ErrorIcon.TabStop = False
        '
        'MessageLabel
        '
        Me.MessageLabel.Location = New System.Drawing.Point(51, 13)
        Me.MessageLabel.Name = "LabelErrorReport"
        Me.MessageLabel.Size = New System.Drawing.Size(451, 32)
        Me.MessageLabel.TabIndex = 1
        Me.MessageLabel.Text = "エラーが発生しました"
        Me.MessageLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DetailsLabel
        '
        Me.DetailsLabel.AutoSize = True
        Me.DetailsLabel.Location = New System.Drawing.Point(13, 52)
        Me.DetailsLabel.Name = "LabelErrorExplain"
        Me.DetailsLabel.Size = New System.Drawing.Size(428, 12)
        Me.DetailsLabel.TabIndex = 2
        Me.DetailsLabel.Text = "アプリケーションでエラーが発生しました。下記エラー内容を報告の事、対処をお願い" & _
    "します。"
        '
        'DetailsBox
        '
        Me.DetailsBox.Location = New System.Drawing.Point(13, 68)
        Me.DetailsBox.Multiline = True
        Me.DetailsBox.Name = "TextExceptionDetail"
        Me.DetailsBox.ReadOnly = True
        Me.DetailsBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DetailsBox.Size = New System.Drawing.Size(489, 111)
        Me.DetailsBox.TabIndex = 3
        '
        'CloseButton
        '
        Me.CloseButton.Location = New System.Drawing.Point(192, 185)
        Me.CloseButton.Name = "ButtonClose"
        Me.CloseButton.Size = New System.Drawing.Size(131, 35)
        Me.CloseButton.TabIndex = 4
        Me.CloseButton.Text = "OK"
        Me.CloseButton.UseVisualStyleBackColor = True
        '
        'ErrorForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(514, 232)
        Me.Controls.Add(Me.CloseButton)
        Me.Controls.Add(Me.DetailsBox)
        Me.Controls.Add(Me.DetailsLabel)
        Me.Controls.Add(Me.MessageLabel)
        Me.Controls.Add(Me.ErrorIcon)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ExceptionReportWindow"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "例外発生"
        CType(Me.ErrorIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ErrorIcon As System.Windows.Forms.PictureBox
    Friend WithEvents MessageLabel As System.Windows.Forms.Label
    Friend WithEvents DetailsLabel As System.Windows.Forms.Label
    Friend WithEvents DetailsBox As System.Windows.Forms.TextBox
    Friend WithEvents CloseButton As System.Windows.Forms.Button
End Class
