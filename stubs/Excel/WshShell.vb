' Stand-in for the Windows Script Host shell object: CreateObject("WScript.Shell") finds it by its
' ProgId. Only SpecialFolders("MyDocuments") is called (for the report messages).
Imports System.Runtime.InteropServices

Namespace IWshRuntimeLibrary

    <ProgId("WScript.Shell")>
    Public Class WshShell

        ''' <summary>The path of a special folder by its WSH name; "" for a name it does not know.</summary>
        Public ReadOnly Property SpecialFolders(Index As Object) As String
            Get
                If String.Equals(CStr(Index), "MyDocuments", StringComparison.OrdinalIgnoreCase) Then
                    Return Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
                End If
                Return ""
            End Get
        End Property

    End Class

End Namespace
