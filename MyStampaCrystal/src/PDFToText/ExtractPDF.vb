' Opens a PDF with iTextSharp and either pulls raw text from the page content streams or lists the
' document info entries. ConvertToText reads each page's Contents entry, which may be a single
' stream or an array of streams, tokenizes every stream and keeps string literals, adding a line
' break at each text-object end. Errors come back as the exception message in place of text, so
' callers receive a string either way.
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.xml
Imports System.Text
Imports System.Collections
Namespace PDFToText

Public Class ExtractPDF


    Public Function ConvertToText(ByVal FileIn As String, ByVal Password() As Byte) As String

        Dim pdfReader As iTextSharp.text.pdf.PdfReader
        Dim sBuilder As System.Text.StringBuilder

        Try
            pdfReader = New iTextSharp.text.pdf.PdfReader(FileIn, Password)
        Catch ex As Exception
            ' The reader was never created, so this Return happens before the Try whose Finally
            ' closes it.
            Return ex.Message
        End Try

        sBuilder = New StringBuilder

        Try
        ' iTextSharp numbers pages from 1, so the loop runs from 1 to NumberOfPages.
        For page As Long = 1 To pdfReader.NumberOfPages

            Dim dict As PdfDictionary = pdfReader.GetPageN(page)
            Dim obj As Object
            Dim pdfName As PdfName = PdfName.CONTENTS

            Try
                obj = PdfReader.GetPdfObject(dict.Get(pdfName))
            Catch ex As Exception
                ' This Return leaves the whole method and discards the text gathered so far; the
                ' Finally block still closes the reader.
                Return ex.Message
            End Try

            ' A page with no Contents entry carries no text and is skipped.
            If obj Is Nothing Then Continue For

            Dim contentList As ArrayList = New ArrayList

            If obj.IsArray Then
                Dim j As Integer
                For j = 0 To obj.ArrayList.Count - 1
                    contentList.Add(pdfReader.GetPdfObject(obj.arraylist(j)))
                Next j
            Else
                contentList.Add(pdfReader.GetPdfObject(obj))
            End If

            Dim k As Integer

            Try
                For k = 0 To contentList.Count - 1

                    Dim bytes As Byte() = PdfReader.GetStreamBytes(contentList(k))
                    Dim tokeniser As PRTokeniser = New PRTokeniser(bytes)

                    While tokeniser.NextToken
                        ' TK_STRING tokens are the literal operands of the text-showing operators;
                        ' ET closes a text object, so each block of text ends in a line break.
                        If tokeniser.TokenType = PRTokeniser.TK_STRING Then
                            sBuilder.Append(tokeniser.StringValue)
                        ElseIf tokeniser.TokenType = PRTokeniser.TK_OTHER Then
                            Select Case tokeniser.StringValue
                                Case "ET"
                                    sBuilder.Append(vbCrLf)
                            End Select
                        End If
                    End While

                    tokeniser = Nothing

                Next

                dict = Nothing
                obj = Nothing
                contentList = Nothing

            Catch ex As Exception
                ' A page whose stream cannot be read is skipped; the text of the other pages stays.
                Continue For
            End Try

        Next

        Return sBuilder.ToString

        Finally
            pdfReader.Close()
        End Try

    End Function

    Public Function GetInfo(ByVal FileIn As String) As String

        Dim reader As iTextSharp.text.pdf.PdfReader

        Dim sInfo As String

        Try
            reader = New iTextSharp.text.pdf.PdfReader(FileIn)
        Catch ex As Exception
            Return ex.Message
        End Try

        Dim dict As IDictionaryEnumerator = reader.Info.GetEnumerator


        While dict.MoveNext
            ' Each Info entry becomes one "key  : value" line; sInfo starts as Nothing, so a file
            ' without Info entries returns Nothing.
            sInfo += dict.Key & "  : " & dict.Value & vbCrLf
        End While

        reader.Close()
        reader = Nothing

        Return sInfo

    End Function


End Class
End Namespace
