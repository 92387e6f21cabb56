' Keeps program-wide public state in one module (printer and report names, SQL text, an ADODB
' connection and two recordsets, fixed-size arrays, e-mail fields), all set and read by code
' elsewhere, plus four independent helpers. They read the default printer name, show the preview
' form modally, normalize a text or numeric value to a string, and build a document folder path
' from DirDocumenti and records looked up by document type and key. DirDocumenti must be assigned
' before that path builder is called.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports System.Drawing.Printing.PrinterSettings
Module Module1

    Public NomeStampante, StampanteProduzione, sqlSTAMPA, REPORTFILESTAMPA As String
    Public Const Ap As String = "'"

    Public XsiChain As Boolean
    Public DBcrx As New ADODB.Connection

    Public DirDocumenti As String

    ''' <summary>
    ''' An upper bound of 50 gives 51 slots, indices 0 to 50; pKformulas and pNformulas below are
    ''' sized the same way.
    ''' </summary>
    Public xKformulas(50) As String, xNformulas(50) As String
    Public DIRTIPODOCUMENTO As String
    Public VDESCRFULLTEXT As String
    Public pConnection, pStringaSql, pNomeReport As String
    Public T As New ADODB.Recordset, T1 As New ADODB.Recordset
    'Per riconoscere la stringa della chain TIPO K , FARE FROM CHN.

    Public Kcampo(10) As String
    Public Kvalore(10) As String
    Public Field(20) As String

    Public pKformulas(50) As String
    Public pNformulas(50) As String

    Public pdirStampe As String
    Public pDirArchiviati As String
    Public pNumFormula As Integer


    Public pSMTP As String
    Public pMyEmail As String
    Public paEmail As String
    Public pCCeMAIL As String
    Public pCCNeMAIL As String
    Public pOGGETTO As String
    Public pTESTO As String
    Public pCodiceDocumento As String
    Public pcampo1 As String
    Public pcampo2 As String
    Public pcampo3 As String

    Public Function StampantePredefinita() As String
        Dim myPrinter As New System.Drawing.Printing.PrinterSettings

        Try
            ' A PrinterSettings created without a name reports the system default printer; any
            ' exception while reading it yields an empty string instead of propagating.
            StampantePredefinita = myPrinter.PrinterName
        Catch ex As Exception
            StampantePredefinita = ""
        Finally
            myPrinter = Nothing
        End Try
    End Function

    Public Sub ApriAnteprima()

        Dim LowCharsForm As New Fanteprima

        ' ShowDialog blocks until the preview form closes, so Dispose runs only afterwards.
        LowCharsForm.ShowDialog()
        LowCharsForm.Dispose()

    End Sub


    ''' <summary>
    ''' Trims the input, then by tipo: "A" turns a blank value into one space; "N" turns a numeric
    ''' value into its Double form (" 007 " gives "7") and anything non-numeric into "0"; any other
    ''' tipo returns just the trimmed text.
    ''' </summary>
    Public Function NoNULL(ByRef Xcontrol As String, ByVal tipo As String) As String
        NoNULL = Trim(Xcontrol)
        Select Case tipo
            Case "A"
                If Trim(Xcontrol) = "" Then
                    NoNULL = " "
                End If
            Case "N"
                If IsNumeric(Trim(Xcontrol)) Then
                    NoNULL = CStr(CDbl(Trim(Xcontrol)))
                Else
                    NoNULL = "0"
                End If
        End Select

    End Function
    Public Function StringaDirDocumenti(ByVal TipoDocumento As String, ByVal ChiaveCrm As String) As String
        Dim TX As New ARCDOCTIPDOC0F(TipoDocumento)
        ' The path starts with DirDocumenti followed by the type's FDIRTIPODOCUMENTO; FFASCICOLO
        ' then picks which record field names a subfolder.
        StringaDirDocumenti = DirDocumenti & TX.FDIRTIPODOCUMENTO
        Dim X As New ARCDOC0F(TipoDocumento, ChiaveCrm)
        ' Value 1 uses FCODICE and values 2 to 17 use FCAMPO(n-1), so FFASCICOLO 3 with FCAMPO2
        ' "ABC" appends "\ABC\"; values 18 to 20 and any others add nothing, leaving no trailing
        ' backslash.
        Select Case TX.FFASCICOLO
            Case 1
                StringaDirDocumenti = StringaDirDocumenti & "\" & X.FCODICE & "\"
            Case 2
                StringaDirDocumenti = StringaDirDocumenti & "\" & X.FCAMPO1 & "\"
            Case 3
                StringaDirDocumenti = StringaDirDocumenti & "\" & X.FCAMPO2 & "\"
            Case 4
                StringaDirDocumenti = StringaDirDocumenti & "\" & X.FCAMPO3 & "\"
            Case 5
                StringaDirDocumenti = StringaDirDocumenti & "\" & X.FCAMPO4 & "\"
            Case 6
                StringaDirDocumenti = StringaDirDocumenti & "\" & X.FCAMPO5 & "\"
            Case 7
                StringaDirDocumenti = StringaDirDocumenti & "\" & X.FCAMPO6 & "\"
            Case 8
                StringaDirDocumenti = StringaDirDocumenti & "\" & X.FCAMPO7 & "\"
            Case 9
                StringaDirDocumenti = StringaDirDocumenti & "\" & X.FCAMPO8 & "\"
            Case 10
                StringaDirDocumenti = StringaDirDocumenti & "\" & X.FCAMPO9 & "\"
            Case 11
                StringaDirDocumenti = StringaDirDocumenti & "\" & X.FCAMPO10 & "\"
            Case 12
                StringaDirDocumenti = StringaDirDocumenti & "\" & X.FCAMPO11 & "\"
            Case 13
                StringaDirDocumenti = StringaDirDocumenti & "\" & X.FCAMPO12 & "\"
            Case 14
                StringaDirDocumenti = StringaDirDocumenti & "\" & X.FCAMPO13 & "\"
            Case 15
                StringaDirDocumenti = StringaDirDocumenti & "\" & X.FCAMPO14 & "\"
            Case 16
                StringaDirDocumenti = StringaDirDocumenti & "\" & X.FCAMPO15 & "\"
            Case 17
                StringaDirDocumenti = StringaDirDocumenti & "\" & X.FCAMPO16 & "\"
            Case 18
            Case 19
            Case 20
        End Select
    End Function


End Module
