Imports System.Runtime.InteropServices

''' <summary>
''' user32 calls that let a borderless window be dragged by its header.
''' </summary>
Friend NotInheritable Class NativeMethods

    <DllImport("user32.dll")>
    Friend Shared Function ReleaseCapture() As Boolean
    End Function

    <DllImport("user32.dll")>
    Friend Shared Function SendMessage(ByVal hWnd As IntPtr, ByVal msg As Integer, ByVal wParam As UIntPtr, ByVal lParam As UIntPtr) As IntPtr
    End Function

End Class
