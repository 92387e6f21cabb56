''' <summary>
''' Shared Italian message texts for action success or failure, permission denial, unsupported
''' formats and empty searches; FAILURE ends with a trailing space.
''' </summary>
Public Class MessageConstants
    Public Const SUCCESS As String = "Azione eseguita correttamente."
    Public Const FAILURE As String = "Azione non eseguita correttamente. "
    Public Const NOT_ALLOWED As String = "Non sei abilitato a questa operazione."
    Public Const FORMAT_NOT_SUPPORTED As String = "Questo Formato non è supportato."
    Public Const NO_MATCHES_FOUND As String = "Nessun Valore Trovato."
End Class
