Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Private Shared addedHandler As Boolean

        Private Shared addedHandlerLockObject As New Object

        ''' <summary>
        ''' SaveMySettingsOnExit により、終了時にユーザー設定を保存する
        ''' </summary>
        Private Shared Sub AutoSaveSettings(sender As Global.System.Object, e As Global.System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
                Return defaultInstance
            End Get
        End Property

        ''' <summary>
        ''' リピート再生
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property RepeatPlay() As Boolean
            Get
                Return CType(Me("RepeatPlay"), Boolean)
            End Get
            Set(value As Boolean)
                Me("RepeatPlay") = value
            End Set
        End Property

        ''' <summary>
        ''' ライセンス確認を行わない
        ''' </summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public ReadOnly Property FreeMode() As Boolean
            Get
                Return CType(Me("FreeMode"), Boolean)
            End Get
        End Property

        ''' <summary>
        ''' 取り込める楽曲の拡張子(小文字、ドット付き)
        ''' </summary>
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("<?xml version=""1.0"" encoding=""utf-16""?>" & vbCrLf &
            "<ArrayOfString xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xmlns:xsd=""http://www.w3.org/2001/XMLSchema"">" & vbCrLf &
            "  <string>.mp3</string>" & vbCrLf &
            "  <string>.wav</string>" & vbCrLf &
            "  <string>.wma</string>" & vbCrLf &
            "  <string>.ogg</string>" & vbCrLf &
            "  <string>.flac</string>" & vbCrLf &
            "  <string>.m4a</string>" & vbCrLf &
            "</ArrayOfString>")>
        Public ReadOnly Property MusicExtention() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("MusicExtention"), Global.System.Collections.Specialized.StringCollection)
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.SpecialController.Model.My.MySettings
            Get
                Return Global.SpecialController.Model.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
