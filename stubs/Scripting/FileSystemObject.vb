' Stand-in for the Windows Script Runtime's Scripting.FileSystemObject, a COM class that is not to be
' had here. CreateObject("Scripting.FileSystemObject") finds this class by its ProgId; it writes real
' text files through System.IO, in the Windows ANSI code page as CreateTextFile does, with only the
' members the suite calls.
Imports System.Runtime.InteropServices

Namespace Scripting

    <ProgId("Scripting.FileSystemObject")>
    Public Class FileSystemObject

        Public Function CreateTextFile(fileName As String, Optional overwrite As Boolean = True) As TextStream
            If Not overwrite AndAlso IO.File.Exists(fileName) Then
                Throw New IO.IOException("File already exists: " & fileName)
            End If
            Return New TextStream(New IO.StreamWriter(fileName, False, Text.Encoding.GetEncoding(1252)))
        End Function

    End Class

    Public Class TextStream

        Private ReadOnly writer As IO.StreamWriter

        Friend Sub New(writer As IO.StreamWriter)
            Me.writer = writer
            writer.NewLine = ControlChars.CrLf
        End Sub

        Public Sub WriteLine(Optional text As String = "")
            writer.WriteLine(text)
        End Sub

        Public Sub Close()
            writer.Close()
        End Sub

    End Class

End Namespace
