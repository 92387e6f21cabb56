''' <summary>
''' The ARCDOC0F row of a document type and code, read on DBcrx: the code and the sixteen fields
''' that can name the archive subfolder. With no row the members stay empty.
''' </summary>
Public Class ARCDOC0F

    Public FTIPODOC, FCODICE As String
    Public FCAMPO1, FCAMPO2, FCAMPO3, FCAMPO4, FCAMPO5, FCAMPO6, FCAMPO7, FCAMPO8 As String
    Public FCAMPO9, FCAMPO10, FCAMPO11, FCAMPO12, FCAMPO13, FCAMPO14, FCAMPO15, FCAMPO16 As String

    ''' <summary>
    ''' DBcrx must already be open, because the command uses it as its connection.
    ''' </summary>
    Public Sub New(ByVal TipoDocumento As String, ByVal Codice As String)
        Dim Cmd As New ADODB.Command
        Dim X As New ADODB.Recordset
        Cmd.ActiveConnection = DBcrx
        Cmd.CommandText = "Select ARCDOC0F.* From ARCDOC0F Where (ARCDOC0F.FTIPODOC = ? ) And (ARCDOC0F.FCODICE = ? )"
        ' The parameter size is at least 1, so an empty TipoDocumento still gives a valid size.
        ' For example, "" gives size 1 and "FATTURA" gives 7.
        Cmd.Parameters.Append(Cmd.CreateParameter("FTIPODOC", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(TipoDocumento)), TipoDocumento))
        Cmd.Parameters.Append(Cmd.CreateParameter("FCODICE", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(Codice)), Codice))
        ' In ADODB, 1 is a keyset cursor and 3 is optimistic locking.
        X.Open(Cmd, , 1, 3)
        ' EOF and BOF are both true only on an empty result. When several rows match, only the
        ' first is read.
        If Not (X.EOF And X.BOF) Then
            ' Appending "" turns a Null column into an empty string, so no member holds a null
            ' value from the row.
            FTIPODOC = X.Fields("FTIPODOC").Value & "" : FCODICE = X.Fields("FCODICE").Value & ""
            FCAMPO1 = X.Fields("FCAMPO1").Value & "" : FCAMPO2 = X.Fields("FCAMPO2").Value & ""
            FCAMPO3 = X.Fields("FCAMPO3").Value & "" : FCAMPO4 = X.Fields("FCAMPO4").Value & ""
            FCAMPO5 = X.Fields("FCAMPO5").Value & "" : FCAMPO6 = X.Fields("FCAMPO6").Value & ""
            FCAMPO7 = X.Fields("FCAMPO7").Value & "" : FCAMPO8 = X.Fields("FCAMPO8").Value & ""
            FCAMPO9 = X.Fields("FCAMPO9").Value & "" : FCAMPO10 = X.Fields("FCAMPO10").Value & ""
            FCAMPO11 = X.Fields("FCAMPO11").Value & "" : FCAMPO12 = X.Fields("FCAMPO12").Value & ""
            FCAMPO13 = X.Fields("FCAMPO13").Value & "" : FCAMPO14 = X.Fields("FCAMPO14").Value & ""
            FCAMPO15 = X.Fields("FCAMPO15").Value & "" : FCAMPO16 = X.Fields("FCAMPO16").Value & ""
        End If
        X.Close()
    End Sub

End Class
