''' <summary>
''' Bundles three controls and three strings into event data. All six values are set once in the
''' constructor and can then only be read through the matching read-only properties, so the object
''' cannot be changed after it is created.
''' </summary>
Public Class PassaParametri
    Inherits System.EventArgs
    Private ReadOnly mNomeCampoAggiorna As Windows.Forms.Control
    Private ReadOnly mNomeCampoAggiorna2 As Windows.Forms.Control
    Private ReadOnly mNomeCampoAggiorna3 As Windows.Forms.Control

    Private ReadOnly mValoreStringa As String
    Private ReadOnly mValoreStringa2 As String
    Private ReadOnly mValoreStringa3 As String

    ''' <summary>
    ''' The arguments are positional, with the three controls first and the strings after them.
    ''' Nothing is checked, so any argument may be Nothing and is stored unchanged.
    ''' </summary>
    Sub New(ByVal PNomeCampoAggiorna As Windows.Forms.Control, ByVal PNomeCampoAggiorna2 As Windows.Forms.Control, _
            ByVal PNomeCampoAggiorna3 As Windows.Forms.Control, ByVal pValoreStringa As String, ByVal pValoreStringa2 As String, _
            ByVal pValoreStringa3 As String)
        Me.mNomeCampoAggiorna = PNomeCampoAggiorna
        Me.mNomeCampoAggiorna2 = PNomeCampoAggiorna2
        Me.mNomeCampoAggiorna3 = PNomeCampoAggiorna3
        Me.mValoreStringa = pValoreStringa
        Me.mValoreStringa2 = pValoreStringa2
        Me.mValoreStringa3 = pValoreStringa3

    End Sub
    ReadOnly Property ValoreNomeCampo As Windows.Forms.Control
        Get
            Return Me.mNomeCampoAggiorna
        End Get
    End Property
    ReadOnly Property ValoreNomeCampo2 As Windows.Forms.Control
        Get
            Return Me.mNomeCampoAggiorna2
        End Get
    End Property
    ReadOnly Property ValoreNomeCampo3 As Windows.Forms.Control
        Get
            Return Me.mNomeCampoAggiorna3
        End Get
    End Property
    ReadOnly Property ValoreStringa As String
        Get
            Return Me.mValoreStringa
        End Get
    End Property
    ReadOnly Property ValoreStringa2 As String
        Get
            Return Me.mValoreStringa2
        End Get
    End Property
    ReadOnly Property ValoreStringa3 As String
        Get
            Return Me.mValoreStringa3
        End Get
    End Property
End Class
