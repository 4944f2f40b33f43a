''' <summary>
''' アプリケーション情報の取得元
''' </summary>
Friend Module InstanceCaches

    Friend Function GetSecondForm() As My.MyApplication
        Return My.Application
    End Function

End Module
