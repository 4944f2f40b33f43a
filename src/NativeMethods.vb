' Declares the Win32 calls used to talk to another process: SendMessage in several shapes bound to
' one entry point, and the calls that allocate, write, read and free memory inside that process,
' plus the structures and flags passed through them. The overloads differ only in how wParam,
' lParam and the result are marshalled, so callers pick the one whose types fit the message they
' send.
Imports System.Runtime.InteropServices

Partial Public NotInheritable Class NativeMethods

    <DllImport("user32.dll", EntryPoint:="SendMessage", CharSet:=CharSet.Auto, SetLastError:=True)>
    Public Shared Function SendMessage(hWnd As IntPtr, Msg As UInteger, wParam As Integer, lParam As Integer) As Integer
    End Function

    ''' <summary>
    ''' Same entry point, but the reply is typed IntPtr so it can be used as an address inside the
    ''' player's memory.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="SendMessage", CharSet:=CharSet.Auto, SetLastError:=True)>
    Public Shared Function SendMessageForAddress(hWnd As IntPtr, Msg As UInteger, wParam As Integer, lParam As Integer) As IntPtr
    End Function

    ''' <summary>
    ''' lParam is passed as a pointer to a marshalled copy of the structure, which exists only for
    ''' the duration of the call.
    ''' </summary>
    <DllImport("user32.dll", EntryPoint:="SendMessage", CharSet:=CharSet.Auto, SetLastError:=True)>
    Public Shared Function SendMessage(hWnd As IntPtr, Msg As UInteger, wParam As IntPtr, ByRef lParam As CommandMessage) As Integer
    End Function

    <DllImport("user32.dll", EntryPoint:="SendMessage", CharSet:=CharSet.Auto, SetLastError:=True)>
    Public Shared Function SendMessage(hWnd As IntPtr, Msg As UInteger, wParam As IntPtr, lParam As Integer) As Integer
    End Function

    ''' <summary>
    ''' The StringBuilder receives the bytes read as ANSI text.
    ''' </summary>
    <DllImport("kernel32.dll", EntryPoint:="ReadProcessMemory", SetLastError:=True)>
    Public Shared Function ReadProcessMemory(hProcess As IntPtr, lpBaseAddress As IntPtr, <Out()> lpBuffer As System.Text.StringBuilder, dwSize As Integer, ByRef lpNumberOfBytesRead As Integer) As Boolean
    End Function

    ''' <summary>
    ''' Copies raw bytes into unmanaged memory, which lets a structure be read back and converted
    ''' with Marshal.PtrToStructure.
    ''' </summary>
    <DllImport("kernel32.dll", EntryPoint:="ReadProcessMemory", SetLastError:=True)>
    Public Shared Function ReadProcessMemory(hProcess As IntPtr, lpBaseAddress As IntPtr, lpBuffer As IntPtr, dwSize As Integer, ByRef lpNumberOfBytesRead As Integer) As Boolean
    End Function

    ''' <summary>
    ''' flAllocationType and flProtect take the Win32 MEM_ and PAGE_ flags, and a zero result means
    ''' the allocation failed.
    ''' </summary>
    <DllImport("kernel32.dll", EntryPoint:="VirtualAllocEx", ExactSpelling:=True, SetLastError:=True)>
    Public Shared Function VirtualAllocEx(hProcess As IntPtr, lpAddress As IntPtr, dwSize As UInteger, flAllocationType As UInteger, flProtect As UInteger) As IntPtr
    End Function

    <DllImport("kernel32.dll", EntryPoint:="VirtualFreeEx")>
    Public Shared Function VirtualFreeEx(hProcess As IntPtr, lpAddress As IntPtr, dwSize As Integer, dwFreeType As MemoryFreeType) As Boolean
    End Function

    <DllImport("kernel32.dll", EntryPoint:="WriteProcessMemory", SetLastError:=True)>
    Public Shared Function WriteProcessMemory(hProcess As IntPtr, lpBaseAddress As IntPtr, lpBuffer As IntPtr, nSize As UInteger, <Out()> ByRef lpNumberOfBytesWritten As IntPtr) As Boolean
    End Function

    ''' <summary>
    ''' Written into the player's memory and passed by address with command 291. Title points at a
    ''' remote result area, and the player fills MusicLength.
    ''' </summary>
    Public Structure BasicFileInfo
        Public FileName As IntPtr
        Public Flags As Integer
        Public MusicLength As Integer
        Public Title As IntPtr
        Public TitleLength As Integer
    End Structure

    ''' <summary>
    ''' Laid out like COPYDATASTRUCT: a data tag, a byte count and a pointer; Text is marshalled as
    ''' a pointer to a native ANSI copy of the string.
    ''' </summary>
    Public Structure CommandMessage
        Public [Type] As IntPtr
        Public Size As Integer
        Public Text As String
    End Structure

    ''' <summary>
    ''' These are the Win32 MEM_DECOMMIT and MEM_RELEASE values.
    ''' </summary>
    Public Enum MemoryFreeType
        Decommit = &H4000
        Release = &H8000
    End Enum

    Public Structure MemoryRegionInfo
        Public BaseAddress As IntPtr
        Public AllocationBase As IntPtr
        Public RegionSize As IntPtr
        Public State As Integer
    End Structure

End Class
