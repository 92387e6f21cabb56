''' <summary>
''' One row of [CATEGORIE MERCEOLOGICHE], read by its code on DBR (the company connection the
''' analysis forms set through VConnection). TROVATO tells whether the code exists.
''' </summary>
Public Class CATEGORIEMERCEOLOGICHE
    Public TROVATO As Boolean
    Public DESCRIZIONE As String

    Public Sub New(ByVal Codice As String)
        Dim Cmd As New ADODB.Command
        Dim rs As New ADODB.Recordset
        Cmd.ActiveConnection = DBR
        Cmd.CommandText = "SELECT [CATEGORIE MERCEOLOGICHE].descrizione FROM [CATEGORIE MERCEOLOGICHE] WHERE ([CATEGORIE MERCEOLOGICHE].[cod categoria] = ? )"
        Cmd.Parameters.Append(Cmd.CreateParameter("cod categoria", ADODB.DataTypeEnum.adVarChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, Len(Codice)), Codice))
        rs.Open(Cmd, , 1, 3)
        TROVATO = Not rs.EOF
        If TROVATO Then DESCRIZIONE = rs.Fields("descrizione").Value & ""
        rs.Close()
    End Sub
End Class
