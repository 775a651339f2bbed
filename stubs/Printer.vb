' Stand-in for the PowerPacks VB6 Printer and for the printer itself, neither of which is to be
' had here. It keeps what is printed and, at EndDoc, draws the page as a picture instead of
' printing it: Printer.png in the system's temporary folder.
Imports System.IO

Namespace Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6
    Public Class Printer
        Public FontName As String = "Arial"
        Public FontSize As Single = 10
        Public FontBold As Boolean
        ' The print position in twips (1440 to the inch), from the top left corner of the page.
        Public CurrentX As Single
        Public CurrentY As Single

        Private ReadOnly printed As New List(Of Action(Of Graphics))
        ' The page is drawn at 100 dots to the inch.
        Private Const TwipsPerDot As Single = 14.4F

        ' Puts the text at the print position in the current font, then moves to the next line.
        Public Sub Print(Optional ByVal text As String = "")
            Dim font As New Font(FontName, FontSize, If(FontBold, FontStyle.Bold, FontStyle.Regular))
            Dim x As Single = CurrentX
            Dim y As Single = CurrentY
            printed.Add(Sub(g) g.DrawString(text, font, Brushes.Black, x / TwipsPerDot, y / TwipsPerDot))
            CurrentX = 0
            CurrentY += font.GetHeight(1440)
        End Sub

        ' Draws all that was printed on a white A4 page, portrait.
        Public Sub EndDoc()
            Using page As New Bitmap(827, 1169)
                page.SetResolution(100, 100)
                Using g As Graphics = Graphics.FromImage(page)
                    g.Clear(Color.White)
                    For Each item In printed
                        item(g)
                    Next
                End Using
                page.Save(Path.Combine(Path.GetTempPath(), "Printer.png"), System.Drawing.Imaging.ImageFormat.Png)
            End Using
            printed.Clear()
        End Sub
    End Class
End Namespace
