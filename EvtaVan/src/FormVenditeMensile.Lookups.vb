' Takes the values picked in two search windows, delivered by their CambiaProperty events, and
' writes them into the text of the controls that each event names.
Imports MyRicerca
Imports MyRicercaArticoli
Partial Public Class FormVenditeMensile
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so the Handles clauses below only fire while a search form instance is
    ''' assigned to these fields.
    ''' </summary>
    Private WithEvents MyRicerca As MyRicerca.FRicerca
    Private WithEvents MyRicercaArticoli As MyRicercaArticoli.FricercaArticoli


#Region "Ricerca Codice Articolo e codice cliente"

    Private Sub fRicerca_RiceveParametri(ByVal sender As Object, ByVal e As MyRicerca.PassaParametri) Handles MyRicerca.CambiaProperty
        ' A blank or whitespace-only value leaves the target control's text as it is, and each of
        ' the three pairs is checked on its own.
        If e.ValoreStringa.Trim <> "" Then
            e.ValoreNomeCampo.Text = e.ValoreStringa
        End If

        If e.ValoreStringa2.Trim <> "" Then
            e.ValoreNomeCampo2.Text = e.ValoreStringa2
        End If

        If e.ValoreStringa3.Trim <> "" Then
            e.ValoreNomeCampo3.Text = e.ValoreStringa3
        End If
    End Sub


    Private Sub fRicercaArticoli_RiceveParametri(ByVal sender As Object, ByVal e As MyRicercaArticoli.PassaParametri) Handles MyRicercaArticoli.CambiaProperty
        ' Here the value is written even when blank, so an empty result clears the field.
        e.ValoreNomeCampo.Text = e.ValoreStringa

        e.ValoreNomeCampo.Text = e.ValoreStringa
        Select Case (e.ValoreNomeCampo.Name)
            Case "VAcodice"

        End Select

    End Sub



#End Region


End Class
