''' <summary>
''' Holds a COPYDATASTRUCT layout with data pointer, byte count and string payload.
''' </summary>
Public NotInheritable Class NativeInterop

   Public Sub New()
   End Sub

   Public Structure COPYDATASTRUCT
      Public dwData As IntPtr
      Public cbData As Integer
      Public lpData As String
   End Structure

End Class
