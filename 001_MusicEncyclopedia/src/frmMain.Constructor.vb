' Part of the main form: it creates the form's fields, runs designer setup in the constructor, and
' disposes designer components before the base form when disposing.
Imports Music_Encyclopedia.SharedMemory
Imports System.Net.Mail
Imports System.io
Imports System.Drawing.Bitmap

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim dbPassword As String = "CHANGE_ME_DB_PASSWORD"
    ''' <summary>
    ''' Field initializers run in declaration order before New's body, so dbPassword is already
    ''' assigned when StringEncryption receives it.
    ''' </summary>
    Dim SE As New StringEncryption(dbPassword)
    Dim DsLoad As New dsLoadA() ' dataset
    Dim ZJShareMem As New SharedMemory()
    Dim zjsSMok As Boolean = True

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
