' Stand-in for the Windows Script Host's FileSystemObject (the COM library IWshRuntimeLibrary), which
' can't be had here: the members that Switchex calls, over System.IO. CreateObject finds it by its ProgId.
Imports System.IO

Namespace IWshRuntimeLibrary

    Public Enum IOMode
        ForReading = 1
        ForWriting = 2
    End Enum

    <Runtime.InteropServices.ProgId("Scripting.FileSystemObject")>
    Public Class FileSystemObject
        ''' <summary>
        ''' A missing file raises FileNotFoundException, which Visual Basic reports as error 53.
        ''' </summary>
        Public Function GetFile(ByVal FilePath As String) As File
            If Not IO.File.Exists(FilePath) Then Throw New FileNotFoundException("File not found", FilePath)
            Return New File(FilePath)
        End Function
    End Class

    Public Class File
        Private ReadOnly path As String

        Friend Sub New(ByVal path As String)
            Me.path = path
        End Sub

        ''' <summary>
        ''' Format 0 is ASCII: one byte a character, read and written back unchanged.
        ''' </summary>
        Public Function OpenAsTextStream(Optional ByVal IOMode As IOMode = IOMode.ForReading, Optional ByVal Format As Integer = 0) As TextStream
            Return New TextStream(path, IOMode)
        End Function
    End Class

    Public Class TextStream
        Private ReadOnly reader As StreamReader
        Private ReadOnly writer As StreamWriter

        Friend Sub New(ByVal path As String, ByVal mode As IOMode)
            Dim ascii = Text.Encoding.GetEncoding(28591)
            If mode = IOMode.ForReading Then
                reader = New StreamReader(path, ascii)
            Else
                writer = New StreamWriter(path, False, ascii)
            End If
        End Sub

        Public Function ReadAll() As String
            Return reader.ReadToEnd()
        End Function

        Public Sub Write(ByVal Text As String)
            writer.Write(Text)
        End Sub

        Public Sub Close()
            If reader IsNot Nothing Then reader.Close()
            If writer IsNot Nothing Then writer.Close()
        End Sub
    End Class

End Namespace
