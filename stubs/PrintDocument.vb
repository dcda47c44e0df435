' Stand-in for System.Drawing's PrintDocument, compiled into 001 off Windows: the designers of
' frmMain and frmPrint create this one, which draws its pages in hundredths of an inch as on
' Windows. See Printing/PrintDocumentInHundredths.vb.
Namespace Global.System.Drawing.Printing

    Friend Class PrintDocument
        Inherits Stubs.PrintDocumentInHundredths
    End Class

End Namespace
