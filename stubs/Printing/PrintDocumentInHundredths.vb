' Stand-in for the page unit of Windows printing. Windows hands PrintPage a page's Graphics in
' hundredths of an inch. Mono draws a page's text one unit to a point (1/72 inch) whatever its
' PageUnit, but its lines, rectangles and images in hundredths of an inch, so what the program
' writes right of 595 or below 842 of an A4 page's units falls off the paper. This document sets
' the page unit to points and scales each page by 72/100, so that text, lines, rectangles and
' images all land in hundredths of an inch before PrintPage draws.
Imports System.Drawing
Imports System.Drawing.Printing

Public Class PrintDocumentInHundredths
    Inherits PrintDocument

    Protected Overrides Sub OnPrintPage(ByVal e As PrintPageEventArgs)
        ' Mono hands every page of a job the same Graphics, so the scale is set anew, not added.
        e.Graphics.ResetTransform()
        e.Graphics.PageUnit = GraphicsUnit.Point
        e.Graphics.ScaleTransform(72.0F / 100.0F, 72.0F / 100.0F)
        MyBase.OnPrintPage(e)
    End Sub
End Class
