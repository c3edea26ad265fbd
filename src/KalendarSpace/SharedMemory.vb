Imports System.IO
Imports System.IO.MemoryMappedFiles
Imports System.Text

Namespace KalendarSpace
''' <summary>
''' A named block of memory that another program on the same machine opens under the same name
''' and puts a text message into. The block is backed by the file of that name in the temporary
''' folder, so that every process sees the same memory. Layout: the length of the message in
''' bytes as a 32-bit little-endian integer at offset 0, then the message in UTF-8; a length of
''' 0 means that no message is there.
''' </summary>
Public Class SharedMemory
    Private Const BlockSize As Integer = 4096
    Private Block As MemoryMappedFile
    Private View As MemoryMappedViewAccessor

    Public Sub Open(ByVal Name As String)
        Block = MemoryMappedFile.CreateFromFile(Path.Combine(Path.GetTempPath, Name), FileMode.OpenOrCreate, Nothing, BlockSize)
        View = Block.CreateViewAccessor(0, BlockSize)
    End Sub

    Public ReadOnly Property DataExists() As Boolean
        Get
            Return View.ReadInt32(0) > 0
        End Get
    End Property

    ''' <summary>
    ''' Returns the message and leaves it in the block.
    ''' </summary>
    Public Function Peek() As String
        Dim Data(View.ReadInt32(0) - 1) As Byte
        View.ReadArray(4, Data, 0, Data.Length)
        Return Encoding.UTF8.GetString(Data)
    End Function
End Class
End Namespace
