''' <summary>
''' The ARCDOCTIPDOC0F row of a document type, read on DBcrx: the type's archive folder and its
''' FFASCICOLO (which ARCDOC0F field names the subfolder). With no row the members stay empty.
''' </summary>
Public Class ARCDOCTIPDOC0F

    Public FTIPODOC As String
    Public FDIRTIPODOCUMENTO As String
    Public FFASCICOLO As Integer

    Public Sub New(ByVal TipoDocumento As String)
        Dim Cmd As New ADODB.Command
        Dim TX As New ADODB.Recordset
        Cmd.ActiveConnection = DBcrx
        Cmd.CommandText = "Select ARCDOCTIPDOC0F.* From ARCDOCTIPDOC0F Where (ARCDOCTIPDOC0F.FTIPODOC = ? )"
        Cmd.Parameters.Append(Cmd.CreateParameter("FTIPODOC", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(TipoDocumento)), TipoDocumento))
        TX.Open(Cmd, , 1, 3)
        If Not (TX.EOF And TX.BOF) Then
            FTIPODOC = TX.Fields("FTIPODOC").Value & ""
            FDIRTIPODOCUMENTO = TX.Fields("FDIRTIPODOCUMENTO").Value & ""
            FFASCICOLO = Val(TX.Fields("FFASCICOLO").Value & "")
        End If
        TX.Close()
    End Sub

End Class
