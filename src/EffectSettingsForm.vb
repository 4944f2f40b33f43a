' Lets the user pick an effect's position, in milliseconds, within a music file. The public
' constructor works out which music file the effect belongs to. Load then sizes the slider and
' number box from that file's length and restores any saved position. The two controls' event
' handlers keep each other in step, and GetPositionValue reads the result back.
Imports SpecialController.Model.Effect

Public Class EffectSettingsForm
    Protected _effectModel As EffectBaseModel
    Private _playListItemBase As PlayListItemBaseModel
    Protected _musicFile As MusicFileItemModel
    Protected _itemEffect As EffectBaseModel

    ''' <summary>
    ''' Only InitializeComponent runs here, so callers of this constructor must set the protected
    ''' fields themselves.
    ''' </summary>
    Protected Sub New()
        InitializeComponent()
    End Sub

    Public Sub New(ByVal itemModel As PlayListItemBaseModel, ByVal effectModel As EffectBaseModel)
        Me.New()
        _playListItemBase = itemModel
        _effectModel = effectModel

        ' An effect item already names its music file by id, so the file is looked up. Any other
        ' item is taken as the music file itself, and the effect is linked to it.
        If TypeOf (itemModel) Is EffectBaseModel Then
            _itemEffect = itemModel
            _musicFile = DataModelStore.GetModel().GetMusicFileFromUniqId(_itemEffect.MusicFileItemModelUniqId)
        Else
            _musicFile = _playListItemBase
            _effectModel.MusicFileItemModelUniqId = _musicFile.UniqId
        End If
    End Sub

    Public Function GetPositionValue() As Integer
        Return PositionNumeric.Value
    End Function

    Protected Overrides ReadOnly Property CreateParams() As CreateParams
        <Security.Permissions.SecurityPermission(Security.Permissions.SecurityAction.Demand, _
                                                 Flags:=Security.Permissions.SecurityPermissionFlag.UnmanagedCode)> Get
            Dim createParam As CreateParams = MyBase.CreateParams
            ' ORs one extra class style bit into the base window parameters.
            createParam.ClassStyle = createParam.ClassStyle Or &H200
            Return createParam
        End Get
    End Property


    Private Sub EffectSettingsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If _playListItemBase IsNot Nothing Then
            '全体の秒数出し
            Dim musicLen As Integer = _
                DataModelStore.GetModel().MusicFile(_musicFile.MusicGuid).MusicLength

            ' Converts the length in seconds to milliseconds, so 180 seconds gives a maximum of
            ' 180000 and a tick every 18000.
            Me.PositionTrackBar.Maximum = musicLen * 1000
            Me.PositionNumeric.Maximum = musicLen * 1000
            Me.PositionTrackBar.TickFrequency = Me.PositionTrackBar.Maximum / 10
        End If

        ' Only an effect that has a UniqId gets a saved position restored.
        If (_effectModel IsNot Nothing AndAlso _effectModel.UniqId IsNot Nothing) Then
            'バーの位置変更
            Me.PositionTrackBar.Value = _effectModel.EffectPosition
            Me.PositionNumeric.Value = _effectModel.EffectPosition
        End If
    End Sub

    Private Sub PositionTrackBar_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PositionTrackBar.Scroll
        Me.PositionNumeric.Value = Me.PositionTrackBar.Value
    End Sub

    Private Sub PositionNumeric_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PositionNumeric.ValueChanged
        ' NumericUpDown raises ValueChanged only on a real change, so the mirrored updates stop
        ' after one round.
        Me.PositionTrackBar.Value = PositionNumeric.Value
    End Sub

End Class
