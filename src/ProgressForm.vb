''' <summary>
''' 進捗状況の表示を行う
''' </summary>
Public NotInheritable Class ProgressForm

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="processTitle">進捗の名前</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal processTitle As String, ByVal marqueeMode As Boolean)
        ' この呼び出しは、Windows フォーム デザイナーで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.MessageLabel.Text = processTitle

        ' Only Blocks style shows values passed to SetProgress, because Marquee animates without
        ' regard to Value.
        If marqueeMode = True Then
            ' 処理の先が見えない進捗状況用
            Me.ProgressBar.Style = ProgressBarStyle.Marquee
        Else
            ' 処理先が見える進捗状況用
            Me.ProgressBar.Style = ProgressBarStyle.Blocks
        End If

    End Sub

    ''' <summary>
    ''' [閉じる]ボタンを無効にするウィンドウクラススタイル
    ''' </summary>
    ''' <remarks></remarks>
    Const CS_NOCLOSE As Integer = &H200

    ''' <summary>
    ''' フォームが作成されるときに実行される
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides ReadOnly Property CreateParams() As System.Windows.Forms.CreateParams
        <System.Security.Permissions.SecurityPermission( _
            System.Security.Permissions.SecurityAction.Demand, _
            Flags:=System.Security.Permissions.SecurityPermissionFlag.UnmanagedCode)> _
        Get

            ' CS_NOCLOSE disables the title-bar close button, so the dialog has to be closed from
            ' code.
            Dim cp As CreateParams = MyBase.CreateParams
            ' [閉じる]ボタンを無効にする
            cp.ClassStyle = cp.ClassStyle Or CS_NOCLOSE
            Return cp

        End Get
    End Property

    ''' <summary>
    ''' タイトルを設定する
    ''' </summary>
    ''' <param name="currentProcessName"></param>
    ''' <remarks></remarks>
    Public Sub SetMessage(ByVal currentProcessName As String)
        Me.MessageLabel.Text = currentProcessName

    End Sub

    ''' <summary>
    ''' 進捗状況を設定する
    ''' </summary>
    ''' <param name="progress"></param>
    ''' <remarks></remarks>
    Public Sub SetProgress(ByVal progress As Integer)
        ' The value must lie between the bar's Minimum and Maximum (0 to 100 unless changed), or
        ' ArgumentOutOfRangeException is thrown.
        Me.ProgressBar.Value = progress

    End Sub
End Class
