' Stand-in for the page unit of Windows printing. Windows hands PrintPage a page's Graphics in
' hundredths of an inch; Mono hands it one in points (1/72 inch) and ignores PageUnit and
' PageScale, so what lies right of 595 or below 842 of an A4 page's units falls off the paper.
' This document scales each page's Graphics to hundredths of an inch before PrintPage draws.
Imports System.Drawing.Printing

Public Class PrintDocumentInHundredths
    Inherits PrintDocument

    Protected Overrides Sub OnPrintPage(ByVal e As PrintPageEventArgs)
        ' Mono hands every page of a job the same Graphics, so the scale is set anew, not added.
        e.Graphics.ResetTransform()
        e.Graphics.ScaleTransform(72.0F / 100.0F, 72.0F / 100.0F)
        MyBase.OnPrintPage(e)
    End Sub
End Class
