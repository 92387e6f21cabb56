' Receives values chosen in two search forms through their CambiaProperty events and writes each
' value into the target control named in the event arguments.
Partial Public Class FormFatturatoMensile
    Inherits System.Windows.Forms.Form

    'MyRicerca
    Private WithEvents MyRicerca As MyRicerca.FRicerca
    'MyRicerca
    Private WithEvents MyRicercaArticoli As MyRicercaArticoli.FricercaArticoli


#Region "Nuova Ricerca"

    Private Sub fRicerca_RiceveParametri(ByVal sender As Object, ByVal e As MyRicerca.PassaParametri) _
        Handles MyRicerca.CambiaProperty

        ' Each of the three values is copied only when it is non-blank after trimming, so a blank
        ' result keeps the control's current text.
        If e.ValoreStringa.Trim <> "" Then e.ValoreNomeCampo.Text = e.ValoreStringa
        If e.ValoreStringa2.Trim <> "" Then e.ValoreNomeCampo2.Text = e.ValoreStringa2
        If e.ValoreStringa3.Trim <> "" Then e.ValoreNomeCampo3.Text = e.ValoreStringa3


    End Sub


    Private Sub fRicercaArticoli_RiceveParametri(ByVal sender As Object, ByVal e As MyRicercaArticoli.PassaParametri) _
        Handles MyRicercaArticoli.CambiaProperty
        ' Unlike the general search, the value is copied even when blank.
        e.ValoreNomeCampo.Text = e.ValoreStringa
        e.ValoreNomeCampo.Text = e.ValoreStringa

        Select Case e.ValoreNomeCampo.Name
            Case "VAcodice"

        End Select


    End Sub
#End Region


End Class
