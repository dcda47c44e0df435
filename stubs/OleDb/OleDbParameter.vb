' Stand-in for System.Data.OleDb's parameters: the designer of frmMain builds its commands with
' these constructors, and no command of the program runs with parameters. See OleDbConnection.vb.
Namespace Global.System.Data.OleDb

    ''' <summary>
    ''' OleDbType's values here are the same as System.Data's, but these constructors keep no
    ''' argument, unlike System.Data's, which set the parameter's name, type and source column.
    ''' </summary>
    Public Enum OleDbType
        [Boolean] = 11
        [Integer] = 3
        [Date] = 7
        LongVarBinary = 205
        LongVarWChar = 203
        VarWChar = 202
    End Enum

    Public Class OleDbParameter
        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal srcColumn As String)
        End Sub

        Public Sub New(ByVal parameterName As String, ByVal dbType As OleDbType, ByVal size As Integer, ByVal direction As ParameterDirection, ByVal isNullable As Boolean, ByVal precision As Byte, ByVal scale As Byte, ByVal srcColumn As String, ByVal srcVersion As DataRowVersion, ByVal value As Object)
        End Sub

        Public Sub New(ByVal parameterName As String, ByVal dbType As OleDbType, ByVal size As Integer, ByVal direction As ParameterDirection, ByVal precision As Byte, ByVal scale As Byte, ByVal sourceColumn As String, ByVal sourceVersion As DataRowVersion, ByVal sourceColumnNullMapping As Boolean, ByVal value As Object)
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Inherits Global.System.Collections.Generic.List(Of OleDbParameter)
    End Class

End Namespace
