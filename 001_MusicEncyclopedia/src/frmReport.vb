''' <summary>
''' Shows a text report: what a convert or a merge did, or the licence.
''' </summary>
Public Class frmReport

    Private bScrollToEnd As Boolean = True

    Public Property ReportList() As String
        Get
            Return txtReport.Text
        End Get
        Set(ByVal Value As String)
            txtReport.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' The caption of the window.
    ''' </summary>
    Public WriteOnly Property SetText() As String
        Set(ByVal Value As String)
            Me.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' True shows the end of the report when the window opens, False its beginning.
    ''' </summary>
    Public Property ScrollToEnd() As Boolean
        Get
            Return bScrollToEnd
        End Get
        Set(ByVal Value As Boolean)
            bScrollToEnd = Value
        End Set
    End Property

    Private Sub frmReport_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.BackColor = SelCol.WindowColor
        getControl(Me, SelCol)
        txtReport.SelectionStart = If(bScrollToEnd, txtReport.TextLength, 0)
        txtReport.SelectionLength = 0
        txtReport.ScrollToCaret()
    End Sub
End Class
