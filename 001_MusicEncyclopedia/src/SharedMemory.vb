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
    Private FilePath As String

    Public Sub Open(ByVal name As String)
        FilePath = System.IO.Path.Combine(System.IO.Path.GetTempPath(), name & ".shm")
        Dim fs As New FileStream(FilePath, FileMode.OpenOrCreate, FileAccess.ReadWrite, FileShare.ReadWrite Or FileShare.Delete)
        If fs.Length < Size Then fs.SetLength(Size)
        mmf = MemoryMappedFile.CreateFromFile(fs, Nothing, Size, MemoryMappedFileAccess.ReadWrite, Nothing, HandleInheritability.None, False)
        view = mmf.CreateViewAccessor(0, Size)
    End Sub

    ''' <summary>
    ''' Lets the block go. On Windows a named block is gone once every program that held it has
    ''' closed; here its file goes when this program closes, so no message is left for the next start.
    ''' </summary>
    Public Sub Close()
        If view Is Nothing Then Exit Sub
        view.Dispose()
        mmf.Dispose()
        File.Delete(FilePath)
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
