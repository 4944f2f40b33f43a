' Fetches the small shield stock icon through shell32's SHGetStockIconInfo and returns a managed
' copy. The native handle is released right after cloning, so the caller owns the returned Icon
' and the native resource does not outlive the call.
Imports System.Runtime.InteropServices

Partial Public NotInheritable Class ShellIconHelper
    '<summary>
    ' SHGetStockIconInfo関数
    ''</summary>
    <DllImport("Shell32.dll")>
    Private Shared Function SHGetStockIconInfo(
    siid As SHSTOCKICONID,
    uFlags As SHGSI,
    ByRef psii As StockIconInfo
    ) As IntPtr
    End Function
    ''' <summary>
    ''' DestroyIcon関数
    ''' </summary>
    <DllImport("user32.dll", SetLastError:=True)>
    Private Shared Function DestroyIcon(hIcon As IntPtr) As Boolean
    End Function

    ''' <summary>
    ''' Vistaの共通アイコンセットで使われているので、
    ''' なんか将来的にもずっと使えそうな気がする
    ''' </summary>
    ''' <returns></returns>
    Public Shared Function GetStockIcon() As Icon
        ' 情報
        Dim sii As New StockIconInfo()

        ' サイズ
        sii.Size = CUInt(Marshal.SizeOf(GetType(StockIconInfo)))

        ' 呼出し（shell32.dll内のインデックス、SHGSI_ICON | SHGSI_SMALLICONで小さいサイズ）
        If SHGetStockIconInfo(SHSTOCKICONID.SIID_SHIELD, SHGSI.SHGSI_ICON Or SHGSI.SHGSI_SMALLICON, sii) = IntPtr.Zero Then
            'cloneを返す
            Dim ret As Icon = DirectCast(Icon.FromHandle(sii.IconHandle).Clone(), Icon)

            ' アイコンリソースを解放（これをやらないとメモリリークする）
            DestroyIcon(sii.IconHandle)
            Return ret
        Else
            ' 失敗
            Throw New ApplicationException("エラー")
        End If
    End Function

    Private Enum SHSTOCKICONID As UInteger
        SIID_SHIELD = 77
    End Enum

    ''' <summary>
    ''' Flags lets the values be combined with Or: ICON asks for a handle in IconHandle, and
    ''' SMALLICON asks for the small size.
    ''' </summary>
    <Flags()>
    Private Enum SHGSI As UInteger
        SHGSI_ICON = &H100
        SHGSI_SMALLICON = &H1
    End Enum

    ''' <summary>
    ''' The field order and the 260-character Unicode Path must match the native structure, because
    ''' the API fills it in place and checks the Size that GetStockIcon sets.
    ''' </summary>
    <StructLayout(LayoutKind.Sequential, CharSet:=CharSet.Unicode)>
    Private Structure StockIconInfo
        Public Size As UInteger
        Public IconHandle As IntPtr
        Public SysImageIndex As Integer
        Public IconIndex As Integer
        <MarshalAs(UnmanagedType.ByValTStr, SizeConst:=260)>
        Public Path As String
    End Structure

End Class
