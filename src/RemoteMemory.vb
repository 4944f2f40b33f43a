''' <summary>
''' Owns a block of committed, read-write memory allocated inside another process through its
''' process handle, and exposes that block's remote address and size. Dispose decommits and then
''' releases the block, and a flag limits this to a single time.
''' </summary>
Public NotInheritable Class RemoteMemory
    Implements IDisposable

    Private _ProcessHandle As IntPtr
    Private _Size As UInteger
    Private _Address As IntPtr
    Private disposedValue As Boolean

    Public Sub New(ProcessHandle As IntPtr, Size As UInteger)
        Me._ProcessHandle = ProcessHandle
        Me._Size = Size
        ' Passing Nothing as the address lets the system choose where the block goes.
        Me._Address = NativeMethods.VirtualAllocEx(ProcessHandle, Nothing, Size, &H1000UI, &H4)
    End Sub

    Public Function Size() As UInteger
        Return Me._Size
    End Function

    Public Function Address() As IntPtr
        Return Me._Address
    End Function

    Protected Sub Release(disposing As Boolean)
        If Not Me.disposedValue Then
            NativeMethods.VirtualFreeEx(Me._ProcessHandle, Me._Address, CInt(Me._Size), NativeMethods.MemoryFreeType.Decommit)
            NativeMethods.VirtualFreeEx(Me._ProcessHandle, Me._Address, 0, NativeMethods.MemoryFreeType.Release)
        End If
        Me.disposedValue = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Me.Release(True)
        GC.SuppressFinalize(Me)
    End Sub
End Class
