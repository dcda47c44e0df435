Imports System.IO
Imports System.IO.MemoryMappedFiles
Imports System.Text

''' <summary>
''' A named block of memory that another program on this machine can write a message into, here
''' "ZJS:Encyclopedia:EXIT". The block is a file of the temporary folder mapped into memory, so
''' every process that opens the same name sees the same bytes. The message is UTF-8 text ended by
''' a zero byte; a block that starts with a zero byte holds no message.
''' </summary>
Public Class SharedMemory
    Private Const Size As Integer = 1024
    Private mmf As MemoryMappedFile
    Private view As MemoryMappedViewAccessor

    Public Sub Open(ByVal name As String)
        Dim path As String = System.IO.Path.Combine(System.IO.Path.GetTempPath(), name & ".shm")
        Dim fs As New FileStream(path, FileMode.OpenOrCreate, FileAccess.ReadWrite, FileShare.ReadWrite Or FileShare.Delete)
        If fs.Length < Size Then fs.SetLength(Size)
        mmf = MemoryMappedFile.CreateFromFile(fs, Nothing, Size, MemoryMappedFileAccess.ReadWrite, Nothing, HandleInheritability.None, False)
        view = mmf.CreateViewAccessor(0, Size)
    End Sub

    Public ReadOnly Property DataExists() As Boolean
        Get
            Return view.ReadByte(0) <> 0
        End Get
    End Property

    ''' <summary>Reads the message and leaves it in place.</summary>
    Public Function Peek() As String
        Dim bytes(Size - 1) As Byte
        view.ReadArray(0, bytes, 0, Size)
        Dim length As Integer = Array.IndexOf(bytes, CByte(0))
        If length < 0 Then length = Size
        Return Encoding.UTF8.GetString(bytes, 0, length)
    End Function
End Class
