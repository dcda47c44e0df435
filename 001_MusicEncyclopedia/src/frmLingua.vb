''' <summary>
''' Lets the user choose English or Czech, keeping the choice in the shared flag bLge (True means
''' Czech) and storing it with SaveSetting only when it changes. Hovering over a button shows its
''' flag in colour and greys out the other, and loading the form does the same for the current
''' language.
''' </summary>
Public Class frmLingua

    Private Sub btnEN_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEN.Click
        ' The setting is saved only when switching away from Czech, so picking English again
        ' writes nothing.
        If bLge Then
            SaveSetting("MusicEncyclopedia", "Setting", "Language", "English")
        End If
        bLge = False
        Me.Close()
    End Sub

    Private Sub btnEN_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnEN.MouseMove

        btnEN.Image = My.Resources.English
        btnCZ.Image = My.Resources.Czech_bw
        Me.lblLingua.Text = "Select your language"

    End Sub

    Private Sub btnCZ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCZ.Click

        ' This is the reverse of the English check: it saves only when bLge was False.
        If Not bLge Then
            SaveSetting("MusicEncyclopedia", "Setting", "Language", "Czech")
        End If
        bLge = True
        Me.Close()
    End Sub

    Private Sub btnCZ_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnCZ.MouseMove
        btnCZ.Image = My.Resources.Czech
        btnEN.Image = My.Resources.English_bw
        Me.lblLingua.Text = "Zvolte si jazyk"
    End Sub

    Private Sub frmLingua_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = SelCol.WindowColor
        getControl(Me, SelCol)
        ' The two If blocks test opposite conditions, so exactly one flag shows in colour.
        If bLge Then
            btnCZ.Image = My.Resources.Czech
        Else
            btnCZ.Image = My.Resources.Czech_bw
        End If

        If Not bLge Then
            btnEN.Image = My.Resources.English
        Else
            btnEN.Image = My.Resources.English_bw
        End If
    End Sub
End Class
