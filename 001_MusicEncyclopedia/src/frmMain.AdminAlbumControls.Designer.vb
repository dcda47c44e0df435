Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Friend WithEvents txtColor As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblWindow As System.Windows.Forms.Label
    Friend WithEvents lblTheme As System.Windows.Forms.Label
    Friend WithEvents cboTheme As System.Windows.Forms.ComboBox
    Friend WithEvents dgColor As System.Windows.Forms.DataGrid
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmdSavCol As System.Windows.Forms.Button
    Friend WithEvents gbxAdmin As System.Windows.Forms.GroupBox
    Friend WithEvents lblUnlock As System.Windows.Forms.Label
    Friend WithEvents lblArtist As System.Windows.Forms.Label
    Friend WithEvents txtArtist As System.Windows.Forms.TextBox
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdShow As System.Windows.Forms.Button
    Friend WithEvents chkPic As System.Windows.Forms.CheckBox
    Friend WithEvents lblPass As System.Windows.Forms.Label
    Friend WithEvents txtPass As System.Windows.Forms.TextBox
    Friend WithEvents txtNew As System.Windows.Forms.TextBox
    Friend WithEvents lblContact As System.Windows.Forms.Label
    Friend WithEvents txtContact As System.Windows.Forms.TextBox
    Friend WithEvents lblFounder As System.Windows.Forms.Label
    Friend WithEvents txtFounder As System.Windows.Forms.TextBox
    Friend WithEvents chkNew As System.Windows.Forms.CheckBox
    Friend WithEvents tbpFindA As System.Windows.Forms.TabPage
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents dgAlbum As System.Windows.Forms.DataGrid
    Friend WithEvents dgtsAlbum As System.Windows.Forms.DataGridTableStyle
    Friend WithEvents dgtbcDisc As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents dgtbcAlbum As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents dgtbcReleased As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents dgtbcKind As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents dgtbcSongs As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents dgtbcTried As System.Windows.Forms.DataGridTextBoxColumn
    Friend WithEvents gbxFindA As System.Windows.Forms.GroupBox
    Friend WithEvents cboKind As System.Windows.Forms.ComboBox
    Friend WithEvents cboOwner As System.Windows.Forms.ComboBox
    Friend WithEvents cmdYear As System.Windows.Forms.Button
    Friend WithEvents cmdFindA As System.Windows.Forms.Button
    Friend WithEvents lblKind As System.Windows.Forms.Label
    Friend WithEvents lblOwner As System.Windows.Forms.Label
    Friend WithEvents cboYear As System.Windows.Forms.ComboBox
    Friend WithEvents cboSong As System.Windows.Forms.ComboBox
    Friend WithEvents cboAlbum As System.Windows.Forms.ComboBox
    Friend WithEvents lblAlbum As System.Windows.Forms.Label
    Friend WithEvents lblSong As System.Windows.Forms.Label
    Friend WithEvents tbpAlbum As System.Windows.Forms.TabPage
    Friend WithEvents tbcAlbum As System.Windows.Forms.TabControl
    Friend WithEvents tbpDisc As System.Windows.Forms.TabPage
    Friend WithEvents gbxAlbum As System.Windows.Forms.GroupBox
    Friend WithEvents cboGenreA As System.Windows.Forms.ComboBox
    Friend WithEvents DsEncyklopedie As Music_Encyclopedia.dsAlbum
    Friend WithEvents txtAlbum As System.Windows.Forms.TextBox
    Friend WithEvents lblGenreA As System.Windows.Forms.Label
    Friend WithEvents cmdAddA As System.Windows.Forms.Button
    Friend WithEvents cmdRemoveA As System.Windows.Forms.Button
    Friend WithEvents cmdSaveA As System.Windows.Forms.Button
    Friend WithEvents cmdPrintA As System.Windows.Forms.Button
    Friend WithEvents cmdBackA As System.Windows.Forms.Button
    Friend WithEvents cmdNextA As System.Windows.Forms.Button
    Friend WithEvents txtDetails As System.Windows.Forms.TextBox
    Friend WithEvents lblDetails As System.Windows.Forms.Label
    Friend WithEvents txtPic As System.Windows.Forms.TextBox
    Friend WithEvents txtRecord As System.Windows.Forms.TextBox
    Friend WithEvents lblRecord As System.Windows.Forms.Label
    Friend WithEvents txtCover As System.Windows.Forms.TextBox
    Friend WithEvents lblCover As System.Windows.Forms.Label
    Friend WithEvents txtProducent As System.Windows.Forms.TextBox
    Friend WithEvents lblProducent As System.Windows.Forms.Label
    Friend WithEvents txtLabel As System.Windows.Forms.TextBox
    Friend WithEvents lblLabel As System.Windows.Forms.Label
    Friend WithEvents txtYear As System.Windows.Forms.TextBox
    Friend WithEvents lblYear As System.Windows.Forms.Label
    Friend WithEvents lblKindA As System.Windows.Forms.Label
    Friend WithEvents chkTried As System.Windows.Forms.CheckBox
    Friend WithEvents picCover As System.Windows.Forms.PictureBox

#End Region

End Class
