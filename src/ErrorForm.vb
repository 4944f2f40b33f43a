Imports System.Text

''' <summary>
''' Exception発生時にユーザーに通知するダイアログ
''' </summary>
Public NotInheritable Class ErrorForm

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="errorReportMessage"></param>
    ''' <param name="ex"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal errorReportMessage As String, ByVal ex As System.Exception)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        MessageLabel.Text = errorReportMessage
        ' The details box lists the whole inner exception chain, one message per level, starting
        ' with the outermost.
        SetExceptionDetail(ex)

    End Sub

    ''' <summary>
    ''' 例外の詳細を設定する
    ''' </summary>
    ''' <param name="ex"></param>
    ''' <remarks></remarks>
    Private Sub SetExceptionDetail(ByVal ex As System.Exception)

        Dim str As String
        str = MessageBuilding(ex)

        DetailsBox.Text = str

    End Sub

    ''' <summary>
    ''' 例外のメッセージを構築する
    ''' </summary>
    ''' <param name="ex"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function MessageBuilding(ByVal ex As System.Exception) As String

        ' Recursion follows InnerException until it is Nothing, and each nested level adds a
        ' further line break after its message.
        Dim sb As New StringBuilder()
        sb.AppendLine(ex.Message)

        If ex.InnerException IsNot Nothing Then
            sb.AppendLine(MessageBuilding(ex.InnerException))
        End If

        Return sb.ToString()

    End Function

    ''' <summary>
    ''' フォームのロードイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub ErrorForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.ErrorIcon.Image = System.Drawing.SystemIcons.Error.ToBitmap()

    End Sub


    ''' <summary>
    ''' ボタン[OK]押下イベントハンドラ
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub CloseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseButton.Click

        ' Only closes the form and sets no DialogResult, so a modal ShowDialog returns Cancel.
        Me.Close()

    End Sub


End Class
