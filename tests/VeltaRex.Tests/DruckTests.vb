''' <summary>
''' The print templates that MPrint.Lesmaske draws: a leading "&gt;" or "&lt;" moves from the cursor.
''' </summary>
Public Class DruckTests
    Private ReadOnly Ordner As String = NeueIni()

    ''' <summary>Draws Zeilen as a template on a bitmap, the cursor starting at 100,100.</summary>
    Private Function Zeichnen(ParamArray Zeilen() As String) As Drawing.Graphics
        Dim Datei As String = IO.Path.Combine(Ordner, "Maske.txt")
        IO.File.WriteAllLines(Datei, Zeilen)
        Dim Seite As New Drawing.Rectangle(0, 0, 800, 600)
        Dim Bild As Drawing.Graphics = Drawing.Graphics.FromImage(New Drawing.Bitmap(800, 600))
        P.AX = 100 : P.AY = 100
        P.Font = New Drawing.Font("Arial", 10) : P.Color = Drawing.Color.Black : P.DrawWidth = 1
        MPrint.Lesmaske(Datei, New Drawing.Printing.PrintPageEventArgs(Bild, Seite, Seite, Nothing))
        Return Bild
    End Function

    <Fact>
    Sub Relative_Positionen_gehen_vom_Cursor_aus()
        Dim Alt As MPrint.druckvar = P
        Try
            Zeichnen("[rechteck=>15,>0,10,10]")
            Assert.Equal(125.0F, P.AX)
            Zeichnen("[linie=<20,>0,>0,>0]")
            Assert.Equal(80.0F, P.AX)
            ' Each text moves the cursor on by its width
            Dim Bild = Zeichnen("<30,>0,Text", ">0,>0,mehr")
            Assert.Equal(70 + Bild.MeasureString("Text", P.Font).Width + Bild.MeasureString("mehr", P.Font).Width, P.AX, 1)
            Assert.Equal(75.0F, MPrint.Position(Nothing, "", "<25", "100"))
        Finally
            P = Alt
        End Try
    End Sub
End Class
