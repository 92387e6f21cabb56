' Stand-in for the Crystal Reports engine (namespace CrystalDecisions.CrystalReports.Engine): a plain renderer.
' A report file here is a text file: each line "@Name=Text" is a formula field with its starting text,
' other lines are ignored. The report's content is its name, its formulas and the rows of its data source.
Imports System.Drawing.Printing
Imports System.IO
Imports CrystalDecisions.Shared

Namespace CrystalReports.Engine

    Public Class ReportDocument
        Private NomeFile As String
        Private ReadOnly Righe As New List(Of String)

        Public ReadOnly Property DataDefinition As New DataDefinition
        Public ReadOnly Property PrintOptions As New PrintOptions
        Public ReadOnly Property ExportOptions As New ExportOptions

        ''' <summary>Reads the formula fields of the report file; a missing file throws.</summary>
        Public Sub Load(ByVal filename As String)
            Dim Formule = DataDefinition.FormulaFields
            Formule.Clear()
            For Each Linea In File.ReadAllLines(filename)
                Dim Uguale = Linea.IndexOf("="c)
                If Linea.StartsWith("@") AndAlso Uguale > 1 Then
                    Formule.Add(New FormulaFieldDefinition With {.Name = Linea.Substring(1, Uguale - 1), .Text = Linea.Substring(Uguale + 1)})
                End If
            Next
            NomeFile = filename
        End Sub

        ''' <summary>Copies the rows of the recordset, one tab-separated line each.</summary>
        Public Sub SetDataSource(ByVal Dati As ADODB.Recordset)
            Righe.Clear()
            If Not (Dati.EOF And Dati.BOF) Then Dati.MoveFirst()
            Do Until Dati.EOF
                Dim Celle As New List(Of String)
                For i = 0 To Dati.Fields.Count - 1
                    Celle.Add(Convert.ToString(Dati.Fields(i).Value))
                Next
                Righe.Add(String.Join(vbTab, Celle))
                Dati.MoveNext()
            Loop
        End Sub

        ''' <summary>The report's lines: its name, each formula as "Name: Text", then the data rows.</summary>
        Friend Function Contenuto() As List(Of String)
            Dim Linee As New List(Of String) From {Path.GetFileNameWithoutExtension(NomeFile)}
            For Each Formula As FormulaFieldDefinition In DataDefinition.FormulaFields
                Linee.Add(Formula.Name & ": " & Formula.Text)
            Next
            Linee.AddRange(Righe)
            Return Linee
        End Function

        ''' <summary>Prints the whole report on PrintOptions.PrinterName; pages 0 to 0 mean all of them.</summary>
        Public Sub PrintToPrinter(ByVal nCopies As Integer, ByVal collated As Boolean, ByVal startPageN As Integer, ByVal endPageN As Integer)
            ' This stub ignores startPageN and endPageN and prints every page, while Crystal
            ' Reports prints only pages startPageN to endPageN unless both are 0.
            Dim Linee = Contenuto()
            Dim Prossima = 0
            Using Documento As New PrintDocument
                Documento.DocumentName = Linee(0)
                Documento.PrinterSettings.PrinterName = PrintOptions.PrinterName
                Documento.PrinterSettings.Copies = CShort(nCopies)
                Documento.PrinterSettings.Collate = collated
                AddHandler Documento.PrintPage,
                    Sub(sender As Object, e As PrintPageEventArgs)
                        Using Carattere As New Font(FontFamily.GenericMonospace, 10)
                            Dim Y As Single = e.MarginBounds.Top
                            Do While Prossima < Linee.Count AndAlso Y + Carattere.Height <= e.MarginBounds.Bottom
                                e.Graphics.DrawString(Linee(Prossima), Carattere, Brushes.Black, e.MarginBounds.Left, Y)
                                Y += Carattere.Height
                                Prossima += 1
                            Loop
                        End Using
                        e.HasMorePages = Prossima < Linee.Count
                    End Sub
                Documento.Print()
            End Using
        End Sub

        ''' <summary>Writes the report to ExportOptions' disk file in its format.</summary>
        Public Sub Export(ByVal options As ExportOptions)
            Dim Linee = Contenuto()
            Dim NomeDisco = CType(options.ExportDestinationOptions, DiskFileDestinationOptions).DiskFileName
            Select Case options.ExportFormatType
                Case ExportFormatType.PortableDocFormat
                    Dim Pdf As New iTextSharp.text.Document
                    Using Flusso As New FileStream(NomeDisco, FileMode.Create)
                        iTextSharp.text.pdf.PdfWriter.GetInstance(Pdf, Flusso)
                        Pdf.Open()
                        For Each Linea In Linee
                            Pdf.Add(New iTextSharp.text.Paragraph(Linea.Replace(vbTab, "   ")))
                        Next
                        Pdf.Close()
                    End Using
                Case ExportFormatType.HTML32, ExportFormatType.HTML40
                    Dim Html As New Text.StringBuilder("<html><body><table>" & vbCrLf)
                    For Each Linea In Linee
                        Html.Append("<tr><td>" & String.Join("</td><td>", Linea.Split(vbTab).Select(AddressOf Net.WebUtility.HtmlEncode)) & "</td></tr>" & vbCrLf)
                    Next
                    File.WriteAllText(NomeDisco, Html.ToString & "</table></body></html>" & vbCrLf)
                ' WordForWindows gets the same RTF text as RichText in this stub, while Crystal
                ' Reports writes a Word document for it.
                Case ExportFormatType.RichText, ExportFormatType.WordForWindows
                    Dim Rtf As New Text.StringBuilder("{\rtf1\ansi ")
                    For Each Linea In Linee
                        For Each C In Linea
                            Select Case C
                                Case "\"c, "{"c, "}"c : Rtf.Append("\" & C)
                                Case vbTab(0) : Rtf.Append("\tab ")
                                Case Is > ChrW(127) : Rtf.Append("\u" & AscW(C) & "?")
                                Case Else : Rtf.Append(C)
                            End Select
                        Next
                        Rtf.Append("\par" & vbCrLf)
                    Next
                    File.WriteAllText(NomeDisco, Rtf.ToString & "}")
                ' Crystal Reports writes an Excel workbook for this format; the stub writes only
                ' plain text lines.
                Case ExportFormatType.Excel
                    ' One tab-separated line per report line.
                    File.WriteAllLines(NomeDisco, Linee)
            End Select
        End Sub

        ''' <summary>Unloads the report: its file name, formulas and rows are dropped.</summary>
        Public Sub Close()
            NomeFile = Nothing
            DataDefinition.FormulaFields.Clear()
            Righe.Clear()
        End Sub

        ''' <summary>
        ''' Unlike Crystal Reports' ReportDocument, this class does not implement IDisposable, so it
        ''' cannot go in a Using block; Dispose here only calls Close.
        ''' </summary>
        Public Sub Dispose()
            Close()
        End Sub
    End Class

    Public Class DataDefinition
        Public ReadOnly Property FormulaFields As New FormulaFieldDefinitions
    End Class

    Public Class FormulaFieldDefinitions
        Inherits System.Collections.ObjectModel.Collection(Of FormulaFieldDefinition)
    End Class

    Public Class FormulaFieldDefinition
        Public Property Name As String
        Public Property Text As String
    End Class

    Public Class PrintOptions
        Public Property PrinterName As String = ""
    End Class

End Namespace
