' Finds a running player process by name or, failing that, starts it from the path registered
' under the App Paths registry key. It then rejects any player whose VersionValue is below 5.66.
' The Process is kept for the object's lifetime: the handle getters throw
' ProcessNotRunningException after it exits, and its Exited event is forwarded as PlayerExited.
Imports System.IO

''' <summary>
''' プレーヤーのプロセスを取得または起動し、管理するクラスです.
''' </summary>
Public NotInheritable Class WinampProcess

    Private WithEvents _PlayerProcess As System.Diagnostics.Process
    Private _PlayerVersion As VersionValue

    Public Sub New()
        ' When several matching processes are running, the first one is used.
        Dim ProcessList As System.Diagnostics.Process() = System.Diagnostics.Process.GetProcessesByName("PotPlayerMini")
        If ProcessList.Count > 0 Then
            Me._PlayerProcess = ProcessList(0)
        Else
            Dim RegistryKey As Microsoft.Win32.RegistryKey = Nothing
            ' On a 64-bit system the key is read from Wow6432Node, the 32-bit registry view.
            If Environment.Is64BitOperatingSystem Then
                RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Wow6432Node\Microsoft\Windows\CurrentVersion\App Paths\PotPlayerMini.exe", False)
            Else
                RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\App Paths\PotPlayerMini.exe", False)
            End If
            If RegistryKey Is Nothing Then
                Throw New ProcessLaunchException("プレーヤーの起動用レジストリが見つかりません")
            End If

            Dim PlayerPath As String
            Dim RegistryValueCount As Integer
            Dim RegistryValueNames As String() = RegistryKey.GetValueNames()
            For RegistryValueCount = 0 To RegistryValueNames.Length - 1
                PlayerPath = CStr(RegistryKey.GetValue(RegistryValueNames(RegistryValueCount)))
                ' Every value in the key must hold a path ending with the executable name, in any
                ' case. The first value that does not aborts the launch.
                If PlayerPath.EndsWith("potplayermini.exe", StringComparison.OrdinalIgnoreCase) Then
                    If File.Exists(PlayerPath) Then
                        Me._PlayerProcess = System.Diagnostics.Process.Start(PlayerPath)
                        ' Polls every 100 ms until the new process has a main window, since every
                        ' message here is sent to that window.
                        While Me._PlayerProcess.MainWindowHandle.ToInt32() = 0
                            System.Threading.Thread.Sleep(100)
                        End While
                    End If
                Else
                    Throw New ProcessLaunchException("プレーヤーの起動用レジストリが見つかりません")
                End If
            Next
            RegistryKey.Close()
            ' Reached when no registry value named an existing file, so nothing was started.
            If Me._PlayerProcess Is Nothing Then
                Throw New ProcessLaunchException("プレーヤーの起動に失敗しました")
            End If
        End If
        ' Without this, the Process does not raise its Exited event.
        Me._PlayerProcess.EnableRaisingEvents = True
        Me._PlayerVersion = New VersionValue(Me._PlayerProcess.MainModule.FileVersionInfo.FileMajorPart, Me._PlayerProcess.MainModule.FileVersionInfo.FileMinorPart, Me._PlayerProcess.MainModule.FileVersionInfo.FileBuildPart)
        ' Compares the Single that VersionValue computes from the major, minor and build parts.
        If (Me._PlayerVersion.GetValue() < 5.66F) Then
            Throw New UnsupportedVersionException("このプレーヤーは対応していません")
        End If
    End Sub

    Public Event PlayerExited As ExitedHandler

    Public Function GetMainWindowHandle() As IntPtr
        ' Checked on every call, before the handle is read.
        If IsExited() Then
            Throw New ProcessNotRunningException("プレーヤプロセスは終了しています")
        Else
            Return Me._PlayerProcess.MainWindowHandle
        End If
    End Function

    Public Function GetHandle() As IntPtr
        If IsExited() Then
            Throw New ProcessNotRunningException("プレーヤプロセスは終了しています")
        Else
            Return Me._PlayerProcess.Handle
        End If
    End Function

    Public Function IsExited() As Boolean
        Return Me._PlayerProcess.HasExited
    End Function

    Public Sub CloseMainWindow()
        Me._PlayerProcess.CloseMainWindow()
    End Sub

    Private Sub _PlayerProcess_Exited(ByVal sender As Object, ByVal e As EventArgs) Handles _PlayerProcess.Exited
        ' Re-raised with this object as the sender rather than the Process.
        RaiseEvent PlayerExited(Me, e)
    End Sub

    Public Delegate Sub ExitedHandler(sender As Object, e As EventArgs)

End Class
