Partial Public Class FormVenditeDeposito
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents is required so the Handles clauses below can attach to CambiaProperty on
    ''' whichever instance is assigned.
    ''' </summary>
    Private WithEvents MyRicerca As MyRicerca.FRicerca
    Private WithEvents MyRicercaArticoli As MyRicercaArticoli.FricercaArticoli

    ''' <summary>
    ''' Each of the three slots is copied only when its value is non-blank after trimming, so a
    ''' blank slot leaves that field's current text as it was. The values must not be Nothing,
    ''' because Trim on Nothing throws a NullReferenceException.
    ''' </summary>
    Private Sub fRicerca_RiceveParametri(ByVal sender As Object, ByVal e As MyRicerca.PassaParametri) Handles MyRicerca.CambiaProperty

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
    ''' <summary>
    ''' Unlike the general lookup, this copies the value even when it is blank, clearing the target
    ''' field.
    ''' </summary>
    Private Sub fRicercaArticoli_RiceveParametri(ByVal sender As Object, ByVal e As MyRicercaArticoli.PassaParametri) Handles MyRicercaArticoli.CambiaProperty
        e.ValoreNomeCampo.Text = e.ValoreStringa
        e.ValoreNomeCampo.Text = e.ValoreStringa

        Select Case e.ValoreNomeCampo.Name
            Case "VAcodice"

        End Select
    End Sub

End Class
