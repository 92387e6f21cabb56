Imports System.Drawing.Drawing2D

''' <summary>
''' Shapes a form to a bitmap: ScanBitmap loads the picture and collects its non-transparent
''' pixels into a region; the form then takes the picture's size, the picture as background and
''' the region as its outline (FControlPanel.Form1_Load).
''' </summary>
Public Class clsIrregular
    Private Immagine As Bitmap
    Private Sagoma As Region

    Public Sub ScanBitmap(ByVal Percorso As String)
        Immagine = New Bitmap(Percorso)
        Dim Forma As New GraphicsPath
        For y As Integer = 0 To Immagine.Height - 1
            Dim x As Integer = 0
            Do While x < Immagine.Width
                If Immagine.GetPixel(x, y).A = 0 Then
                    x += 1
                Else
                    Dim Inizio As Integer = x
                    Do While x < Immagine.Width AndAlso Immagine.GetPixel(x, y).A <> 0
                        x += 1
                    Loop
                    Forma.AddRectangle(New Rectangle(Inizio, y, x - Inizio, 1))
                End If
            Loop
        Next
        Sagoma = New Region(Forma)
    End Sub

    Public Sub SetFormToScannedBitmapSize(ByVal Finestra As Form)
        Finestra.ClientSize = Immagine.Size
    End Sub

    Public Sub ApplyScannedBitmap(ByRef Sfondo As Image)
        Sfondo = Immagine
    End Sub

    Public Sub ApplyScannedBitmapRegion(ByRef Contorno As Region)
        Contorno = Sagoma
    End Sub
End Class
