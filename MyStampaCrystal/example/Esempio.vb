' The one caller of FStampa: opens the sample Dati.mdb of a server folder made by data/make-server.sh,
' fills FStampa's properties and shows it. Usage: EsempioStampa.exe SERVERDIR
Imports System.Configuration
Imports System.IO
Imports MyStampaCrystal

''' <summary>
''' Every FStampa query and archive lookup runs on the connection opened here, so it is opened
''' before the form is built.
''' </summary>
Module Esempio

    Sub Main(ByVal Argomenti() As String)
        ' Argomenti(0) must be present. Any trailing "/" is trimmed and exactly one is appended,
        ' so "Dati.mdb" and "ARCHIVIO/" can be joined on directly.
        Dim Cartella As String = Path.GetFullPath(Argomenti(0)).TrimEnd("/"c) & "/"
        Dim DBcrx As New ADODB.Connection
        DBcrx.ConnectionString = "PROVIDER=Microsoft.Jet.OLEDB.4.0;Data Source=" & Cartella & "Dati.mdb;"
        DBcrx.ConnectionTimeout = 40
        DBcrx.Open()

        Dim Stampa As New FStampa
        With Stampa
            .VDBcrx = DBcrx
            .VdirStampe = Application.StartupPath & "/"
            .VNomeReport = "Documento.rpt"
            .VstringaSql = "SELECT TABELLE0F.Ttipo, TABELLE0F.Tkey, TABELLE0F.Tdescrizione FROM TABELLE0F ORDER BY TABELLE0F.Ttipo, TABELLE0F.Tkey"
            .VNumFormula = 1
            ' Index 1 pairs the report formula named Titolo with the text on the next line, whose
            ' doubled quotes make it a string literal.
            .VNformulas(1) = "Titolo"
            .Vformulas(1) = """ELENCO TABELLE"""
            .VdirArchiviati = Cartella & "ARCHIVIO/"
            .VCodiceDocumento = "TAB001"
            .VCampo1 = "TABELLE"
            .VCampo2 = "ELENCO"
            .VCampo3 = "01"
            .VSMTP = ConfigurationManager.AppSettings("SMTP")
            .VMyEmail = "ufficio@localhost"
            .VaEmail = "cliente@localhost"
            .VOggetto = "Elenco tabelle"
            .VTesto = "In allegato l'elenco delle tabelle."
        End With
        ' Application.Run blocks until the form closes, so the connection stays open for every
        ' button click.
        Application.Run(Stampa)
        DBcrx.Close()
    End Sub

End Module
