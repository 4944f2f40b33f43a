' Drives a running media player from outside by sending window messages to its main window and,
' where the player answers with addresses or expects structures, by reading and writing its
' process memory. Each call first asks the owned WinampProcess for a window or process handle, and
' those getters throw ProcessNotRunningException once the player has exited. Track numbers are
' 1-based for callers and are converted to the player's 0-based positions on the way in and out.
' The playback control methods read the current state first and send a command only when that
' state applies.
Imports System.Runtime.InteropServices

''' <summary>
''' プレーヤーの操作を行い、プレーヤーを操作するクラスです.
''' </summary>
Partial Public NotInheritable Class WinampController

#Region " 列挙型 "

    ''' <summary>
    ''' Built by casting the result of message 104, so any other result becomes an unnamed value of
    ''' this enum.
    ''' </summary>
    Public Enum PlaybackState
        playing = &H1
        paused = &H3
        not_playing = &H0
    End Enum

    ''' <summary>
    ''' Positions in the player's equalizer for command 128: the ten bands, the pre-amp, on/off
    ''' and auto-load.
    ''' </summary>
    Public Enum EqualizerBand
        eq70Hz = 0
        eq180Hz = 1
        eq320Hz = 2
        eq600Hz = 3
        eq1kHz = 4
        eq3kHz = 5
        eq6kHz = 6
        eq12kHz = 7
        eq14kHz = 8
        eq16kHz = 9
        PreAmp = 10
        Gain = 11
        AutoLoad = 12
    End Enum

#End Region

    ''' <summary>
    ''' Created in the constructor, which throws if the player cannot be found, started or is too
    ''' old; every handle used here comes from it.
    ''' </summary>
    Private _WinampProcess As WinampProcess

    Public Sub New()
        Me._WinampProcess = New WinampProcess()
    End Sub

#Region " Windowメッセージを処理するメソッド "

    ''' <summary>現在のプレーヤのステータスが返されます.</summary>
    ''' <returns>現在のプレーヤのステータス</returns>
    Private Function GetCurrentPlayStatus() As PlaybackState
        Dim WindowHandle As IntPtr = Me._WinampProcess.GetMainWindowHandle()
        ' 1024 is WM_USER, and every query here sends it with the query id in lParam; the reply is
        ' cast without any range check.
        Return CType(NativeMethods.SendMessage(WindowHandle,
                                               1024UI,
                                               0,
                                               104),
                                               PlaybackState)
    End Function

    ''' <summary>現在のプレーヤで再生中の動画インデックスが返されます.</summary>
    ''' <returns>現在のプレーヤで再生中の動画インデックス</returns>
    Private Function GetMovieIndex() As Integer
        Dim WindowHandle As IntPtr = Me._WinampProcess.GetMainWindowHandle()
        ' Adds 1 so the index is 1-based: a reply of 0 for the first playlist entry yields 1, and
        ' GetNowPlaying subtracts 1 again before calling GetMovieName.
        Return NativeMethods.SendMessage(WindowHandle,
                                         1024UI,
                                         0,
                                         125) + 1
    End Function

    ''' <summary>指定したインデックスの動画名が返されます.</summary>
    ''' <returns>動画名</returns>
    Private Function GetMovieName(Index As Integer) As String
        Dim ProcessHandle As IntPtr
        Dim NameAddress As IntPtr
        Dim Buffer As Text.StringBuilder
        Dim WindowHandle As IntPtr = Me._WinampProcess.GetMainWindowHandle()
        ' The reply to 211 is an address inside the player's process, not this one, so the name
        ' has to be read across processes.
        NameAddress = NativeMethods.SendMessageForAddress(WindowHandle,
                                                          1024UI,
                                                          Index,
                                                          211)
        ' The capacity matches the 500 bytes requested below.
        Buffer = New Text.StringBuilder(500)
        ProcessHandle = Me._WinampProcess.GetHandle()
        ' Reads up to 500 bytes from the player's memory as ANSI text into the buffer.
        NativeMethods.ReadProcessMemory(ProcessHandle,
                                        NameAddress,
                                        Buffer,
                                        500,
                                        Nothing)
        Return Buffer.ToString()
    End Function

    ''' <summary>現在のプレーヤで再生中の動画の再生時間が返されます.</summary>
    ''' <returns>現在のプレーヤで再生中の動画の再生時間</returns>
    Private Function GetMoviePosition() As Integer
        Dim WindowHandle As IntPtr = Me._WinampProcess.GetMainWindowHandle()
        ' The raw result of message 105 is returned without any scaling.
        Return NativeMethods.SendMessage(WindowHandle,
                                         1024UI,
                                         0,
                                         105)
    End Function

    ''' <summary>現在のプレーヤのフルスクリーン状況が変更されます.</summary>
    Private Sub SetFullScreenMessage()
        Dim WindowHandle As IntPtr = Me._WinampProcess.GetMainWindowHandle()
        ' 273 is WM_COMMAND, so wParam carries the command id 40157 in the same way a menu choice
        ' would.
        NativeMethods.SendMessage(WindowHandle,
                                  273UI,
                                  40157,
                                  0)
    End Sub

#End Region

    Public Function IsProcessExited() As Boolean
        ' Unlike the handle getters, this does not throw after the player exits, so it can be
        ' polled.
        Return Me._WinampProcess.IsExited()
    End Function

    Public Sub CloseWinamp()
        ' Asks the player to close its main window and returns without waiting for the process to
        ' end.
        Me._WinampProcess.CloseMainWindow()
    End Sub

    Public Function GetNowPlaying() As SequenceEntry
        ' The four values come from separate messages. The index is 1-based, so Index - 1 gives
        ' back the player's position: for example 3 becomes 2.
        Dim Index As Integer = GetMovieIndex()
        Dim Name As String = GetMovieName(Index - 1)
        Dim Status As PlaybackState = GetCurrentPlayStatus()
        Dim Position As Integer = GetMoviePosition()
        Dim Entry As New SequenceEntry()
        With Entry
            .SetIndex(Index)
            .SetText(Name)
            .SetPosition(Position)
            .SetMode(Status)
        End With
        Return Entry
    End Function

    Public Sub PauseIfPlaying()
        ' Only state 1 sends 40046. ResumeIfPaused sends the same command for state 3, so this
        ' check is all that tells the two apart.
        If GetCurrentPlayStatus() = PlaybackState.playing Then
            Dim WindowHandle As IntPtr = Me._WinampProcess.GetMainWindowHandle()
            NativeMethods.SendMessage(WindowHandle,
                                      273UI,
                                      40046,
                                      0)
        End If
    End Sub

    Public Sub ResumeIfPaused()
        ' Mirrors PauseIfPlaying, but here only state 3 sends 40046.
        If GetCurrentPlayStatus() = PlaybackState.paused Then
            Dim WindowHandle As IntPtr = Me._WinampProcess.GetMainWindowHandle()
            NativeMethods.SendMessage(WindowHandle,
                                      273UI,
                                      40046,
                                      0)
        End If
    End Sub

    Public Sub StopIfActive()
        ' Any nonzero state sends 40047, including values that PlaybackState does not name.
        If GetCurrentPlayStatus() <> PlaybackState.not_playing Then
            Dim WindowHandle As IntPtr = Me._WinampProcess.GetMainWindowHandle()
            NativeMethods.SendMessage(WindowHandle,
                                      273UI,
                                      40047,
                                      0)
        End If
    End Sub

#Region " COPYDATASTRUCTを処理するメソッド "

    Public Function QueryFileInfo(FileName As String) As NamedValue
        Dim ProcessHandle As IntPtr
        Dim StructPointer As IntPtr
        Dim Info As New NamedValue()
        Info.SetName(FileName)
        ProcessHandle = Me._WinampProcess.GetHandle()
        Dim FileInfo As NativeMethods.BasicFileInfo
        Dim StructSize As UInteger
        ' The size is the Shift-JIS (code page 932) byte count plus one for the terminating zero,
        ' so "a.mp3" needs 6 bytes.
        Dim NameSize As UInteger = CUInt(Text.Encoding.GetEncoding(932).GetByteCount(FileName) + 1)
        ' The three remote blocks are nested in Using blocks so that each outlives the message
        ' that refers to them, and they are freed innermost first.
        Using NameMemory As New RemoteMemory(ProcessHandle, NameSize)
            Dim NamePointer As IntPtr = Marshal.StringToHGlobalAnsi(FileName)
            ' Copies the ANSI file name into the player so that the struct can point at it by its
            ' remote address.
            NativeMethods.WriteProcessMemory(ProcessHandle, NameMemory.Address(), NamePointer, NameSize, Nothing)
            ' A 255-byte area for the player to write the title into; TitleLength passes that
            ' limit along.
            Using ResultMemory As New RemoteMemory(ProcessHandle, 255)
                FileInfo = New NativeMethods.BasicFileInfo()
                FileInfo.FileName = NameMemory.Address()
                FileInfo.Flags = 0
                FileInfo.Title = ResultMemory.Address()
                FileInfo.TitleLength = 255
                ' The marshalled size depends on the process bitness: in a 32-bit process, five
                ' 4-byte fields give 20.
                StructSize = CUInt(Marshal.SizeOf(FileInfo))
                Using StructMemory As New RemoteMemory(ProcessHandle, StructSize)
                    StructPointer = Marshal.AllocHGlobal(CInt(StructSize))
                    ' The struct is first serialized to local unmanaged memory because
                    ' WriteProcessMemory copies from a raw pointer.
                    Marshal.StructureToPtr(FileInfo, StructPointer, True)
                    NativeMethods.WriteProcessMemory(ProcessHandle, StructMemory.Address(), StructPointer, StructSize, Nothing)
                    Dim WindowHandle As IntPtr = Me._WinampProcess.GetMainWindowHandle()
                    ' wParam carries the struct's remote address, which is why this overload takes
                    ' an IntPtr.
                    NativeMethods.SendMessage(WindowHandle,
                                              1024UI,
                                              StructMemory.Address(),
                                              291)
                    ' The player writes MusicLength back into its copy of the struct, so the struct is
                    ' read again from the player's memory.
                    NativeMethods.ReadProcessMemory(ProcessHandle, StructMemory.Address(), StructPointer, Marshal.SizeOf(FileInfo), Nothing)
                    FileInfo = CType(Marshal.PtrToStructure(StructPointer, FileInfo.GetType()), NativeMethods.BasicFileInfo)
                    Info.SetLength(FileInfo.MusicLength)
                    Dim Buffer As New Text.StringBuilder(255)
                    ' The title is read from the address the struct holds after the call, up to
                    ' 255 bytes.
                    NativeMethods.ReadProcessMemory(ProcessHandle, FileInfo.Title, Buffer, 255, Nothing)
                    Info.SetDescription(Buffer.ToString())
                    Marshal.FreeHGlobal(StructPointer)
                End Using
            End Using
            Marshal.FreeHGlobal(NamePointer)
        End Using
        Return Info
    End Function

#End Region

    Public Sub DeletePlaylist()
        Dim WindowHandle As IntPtr = Me._WinampProcess.GetMainWindowHandle()
        ' Sends query 101 with a zero argument and ignores the result.
        NativeMethods.SendMessage(WindowHandle,
                                  1024UI,
                                  0,
                                  101)
    End Sub

#Region " COMMANDメッセージを処理するメソッド "

    Public Function SendCommand(MoviePath As String) As Integer
        Dim Wrapper As NativeMethods.CommandMessage
        Wrapper = New NativeMethods.CommandMessage()
        ' Type 100 is the data tag, Size counts the Shift-JIS bytes plus the terminator, and Text
        ' is marshalled as an ANSI copy that lives only for this call.
        Wrapper.Type = 100
        Wrapper.Text = MoviePath
        Wrapper.Size = Text.Encoding.GetEncoding(932).GetByteCount(Wrapper.Text) + 1
        Dim WindowHandle As IntPtr = Me._WinampProcess.GetMainWindowHandle()
        ' 74 is WM_COPYDATA. The system copies the data across to the receiver, so unlike
        ' QueryFileInfo no remote memory is allocated here.
        NativeMethods.SendMessage(WindowHandle,
                                  74UI,
                                  IntPtr.Zero,
                                  Wrapper)
        ' A fixed 250 ms wait comes before query 124, whose result is returned unchanged.
        Threading.Thread.Sleep(250)
        Return NativeMethods.SendMessage(WindowHandle,
                                         1024UI,
                                         0,
                                         124)
    End Function

#End Region

#Region " プレーヤーを操作するメソッド "

    Public Sub PlayTrackAt(Index As Integer)
        Dim WindowHandle As IntPtr = Me._WinampProcess.GetMainWindowHandle()
        ' Index is 1-based, like GetMovieIndex: PlayTrackAt(1) sends position 0 with 121, then
        ' command 40045, then SetFullScreenMessage, in that order.
        NativeMethods.SendMessage(WindowHandle,
                                  1024UI,
                                  Index - 1,
                                  121)
        NativeMethods.SendMessage(WindowHandle,
                                  273UI,
                                  40045,
                                  0)
        SetFullScreenMessage()
    End Sub

    Public Sub SeekTo(Value As Integer)
        Dim WindowHandle As IntPtr = Me._WinampProcess.GetMainWindowHandle()
        NativeMethods.SendMessage(WindowHandle,
                                  1024UI,
                                  Value,
                                  106)
    End Sub

    Public Sub SetEqualizerBand(Band As EqualizerBand, Value As Integer)
        ' Packs everything into one Integer: the fixed high byte &HDB, the band times &H10000, and
        ' Value in the low bits. For example, eq1kHz (4) with Value 32 gives &HDB000000 + &H40000
        ' + 32 = &HDB040020. A Value above &HFFFF or below zero carries into the band byte.
        Dim Param As Integer = &HDB000000
        Param += Value
        Param += (CInt(Band) * &H10000)
        Dim WindowHandle As IntPtr = Me._WinampProcess.GetMainWindowHandle()
        NativeMethods.SendMessage(WindowHandle,
                                  1024UI,
                                  Param,
                                  128)
    End Sub

    Public Sub SetPanning(Value As Integer)
        Dim WindowHandle As IntPtr = Me._WinampProcess.GetMainWindowHandle()
        ' Value is passed as wParam unchanged, with no range applied.
        NativeMethods.SendMessage(WindowHandle,
                                  1024UI,
                                  Value,
                                  123)
    End Sub

    Public Sub SetVolume(Value As Byte)
        Dim WindowHandle As IntPtr = Me._WinampProcess.GetMainWindowHandle()
        ' The Byte parameter limits the volume to 0 through 255 before the call.
        NativeMethods.SendMessage(WindowHandle,
                                  1024UI,
                                  CInt(Value),
                                  122)
    End Sub

#End Region

End Class
