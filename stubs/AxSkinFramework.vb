' Stand-in for the ActiveX skin framework control (interop AxXtremeSkinFramework), which can't be
' had here. Skinning is a renderer and is not rebuilt: this only loads the skin file and keeps the
' set of windows the skin is applied to.
Namespace AxXtremeSkinFramework

    Public Class AxSkinFramework
        Inherits Control

        Private ReadOnly windows As New HashSet(Of Integer)

        Public Sub New()
            Visible = False
        End Sub

        Public Sub BeginInit()
        End Sub

        Public Sub EndInit()
        End Sub

        Public Function LoadSkin(ByVal path As String, ByVal ini As String) As Boolean
            Return System.IO.File.Exists(path)
        End Function

        Public Sub ApplyWindow(ByVal hwnd As Integer)
            windows.Add(hwnd)
        End Sub

        Public Sub RemoveWindow(ByVal hwnd As Integer)
            windows.Remove(hwnd)
        End Sub

    End Class

End Namespace
