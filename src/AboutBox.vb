' Fills the About dialog's caption and labels from the assembly's application info when it loads,
' closes on OK, and opens the product web page from the link, showing an error box if starting it
' fails.
Partial Public NotInheritable Class AboutBox

    Public Sub New()
        Me.InitializeComponent()
    End Sub

    Private Sub AboutBox_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim title As String
        ' An empty Title falls back to the assembly name without its extension.
        If Not My.Application.Info.Title = String.Empty _
            Then title = My.Application.Info.Title _
            Else title = System.IO.Path.GetFileNameWithoutExtension(My.Application.Info.AssemblyName)
        Me.Text = String.Format("{0} バージョン情報", title)
        Me.TitleLabel.Text = My.Application.Info.ProductName
        ' Version.ToString prints every defined part of the version, for example 1.2.0.0.
        Me.VersionLabel.Text = String.Format("バージョン {0}", My.Application.Info.Version.ToString)
        Me.CopyrightLabel.Text = My.Application.Info.Copyright
        Me.DescriptionBox.Text = My.Application.Info.Description
    End Sub

    Private Sub OkButton_Click(sender As Object, e As EventArgs) Handles OkButton.Click
        Me.Close()
    End Sub

    Private Sub WebsiteLink_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles WebsiteLink.LinkClicked
        Try
            System.Diagnostics.Process.Start("https://specialcontroller.example/")
        Catch ex As Exception
            MessageBox.Show("エラー", "WebPage遷移エラー", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
