Imports System.Drawing.Printing
Imports System.Windows.Forms.DataVisualization.Charting

''' <summary>
''' The panel members and handlers of "Venduto Mese", after its siblings FormFatturatoMensile.Panel.vb
''' and FormVenditeDeposito.Panel.vb (same designer layout), calling this form's own CaricaIstogramma,
''' CaricaChartNET and SalvaStato.
''' </summary>
Partial Public Class FormVenditeMensile
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads one series per filled year box (Series1..3) from the causali enabled for
    ''' VENDUTOMESE, then builds the legend. A blank type is BAR3D.
    ''' </summary>
    Public Sub Compilasql(ByVal TipoGrafico As String)
        ' TipoGrafico is compared exactly against "LINE", "BAR3D" and "3DSPINE" in
        ' CaricaIstogramma, so only those strings or a blank give a drawn series.
        If TipoGrafico.Trim = "" Then TipoGrafico = "BAR3D"
        ' SalvaWidth and SalvaHeight come either from ApriSelezioneDocumenti or from the
        ' VSalvaWidth and VSalvaHeight properties, so the caller must set them before the first
        ' load.
        Me.Size = New Size(SalvaWidth, SalvaHeight)
        BoxRicerca.Visible = False
        ' CaricaIstogramma inserts StringaTipiCausali after IN in every monthly query, so it must
        ' be set before any year is loaded; it is reread from the VENDUTOMESE setting on each
        ' call.
        StringaTipiCausali = TipiCausaliAbilitate("VENDUTOMESE")
        ' Clearing both charts lets CaricaIstogramma add Series1 to Series3 again without a
        ' duplicate-name error. The legends are cleared because one new legend is added at the
        ' end.
        Chart1.Series.Clear()
        Chart2.Series.Clear()
        Chart1.Legends.Clear()
        Chart2.Legends.Clear()

        ' These four arrays run in parallel, by box index 0 to 2. The colours are the same ones
        ' CaricaIstogramma picks for each box, so each legend item matches its series.
        Dim Anni() As ComboBox = {VANNO, VANNO2, VANNO3}
        Dim Etichette() As Label = {LabelAnno1, LabelAnno2, LabelAnno3}
        Dim Colori() As Color = {Color.FromArgb(91, 156, 242), Color.FromArgb(252, 190, 91), Color.FromArgb(228, 90, 12)}
        Dim Distanze() As Integer = {160, 265, 367}
        Dim Legenda As New Legend
        For i As Integer = 0 To 2
            If Anni(i).Text.Trim <> "" Then
                Etichette(i).Text = Anni(i).Text.Trim
                ' Boxes are visited in order, so the last filled box sets the final distance; for
                ' example, with VANNO and VANNO3 filled it ends at 367.
                SplitContainer1.SplitterDistance = Distanze(i)
                ' The series name comes from the box index, so box 3 gives "Series3" even when box
                ' 2 is empty. The year, not the box, is passed, and CaricaIstogramma matches it
                ' back to the boxes.
                CaricaIstogramma(TipoGrafico, Anni(i).Text.Trim, "Series" & (i + 1))
                ' The series are hidden from the legend, so these custom items are its only
                ' entries, one per filled year.
                Dim Voce As New LegendItem
                Voce.Color = Colori(i)
                Voce.Name = Anni(i).Text.Trim
                Legenda.CustomItems.Add(Voce)
                ' Lets each year's chart repaint before the next year's twelve queries start.
                Application.DoEvents()
            End If
        Next

        Legenda.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold)
        Legenda.BackColor = Color.Transparent
        Legenda.IsTextAutoFit = False
        Legenda.Position.Auto = True
        Legenda.BorderColor = Color.Black
        Legenda.BorderWidth = 1
        Legenda.BorderDashStyle = ChartDashStyle.Solid
        Legenda.ShadowOffset = 1
        ' The legend goes on the chart CaricaIstogramma made visible: Chart2 for LINE, Chart1 for
        ' the other types.
        If TipoGrafico = "LINE" Then Chart2.Legends.Add(Legenda) Else Chart1.Legends.Add(Legenda)
    End Sub

    Public Sub ApriSelezioneDocumenti()
        ' Each call toggles the search box. Closing it restores the size saved when it was opened.
        If BoxRicerca.Visible = True Then
            Me.Size = New Size(SalvaWidth, SalvaHeight)
            BoxRicerca.Visible = False
            BnuovaRicerca.Visible = False
        Else
            ' The size is saved before the search box enlarges the form; Compilasql puts it back.
            SalvaWidth = Me.Width
            SalvaHeight = Me.Height
            ' The fixed 789 by 547 size makes room for the search box, whatever size the panel
            ' had.
            Me.Size = New Size(789, 547)
            BoxRicerca.Visible = True
            BnuovaRicerca.Visible = True
            ' A default year of today lets the chart buttons pass their year check at once.
            If VANNO.Text.Trim = "" Then VANNO.Text = Year(Today)
            ' Only the descriptions are emptied; the codes stay, so the previous filters still
            ' apply to the next load.
            For Each Descrizione As TextBox In {VdesCli, VDESCLASSE1, VDESCLASSE2, VDESCLASSE3, VdesMArca, VdesStagione}
                Descrizione.Text = ""
            Next
        End If
    End Sub

    Private Sub FormVenditeMensile_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The year lists run from three years ago up to the later of this year and 2020. In 2024,
        ' for example, they hold 2021 to 2024.
        For Kann As Integer = Year(Today) - 3 To Math.Max(2020, Year(Today))
            VANNO.Items.Add(Kann)
            VANNO2.Items.Add(Kann)
            VANNO3.Items.Add(Kann)
        Next
    End Sub

    Private Sub BapriChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BapriChiudi.Click
        ' apri holds whether the panel is expanded. Collapsing shrinks it to a 62-pixel strip at
        ' half opacity, expanding restores 411 pixels fully opaque, and both states are stored
        ' through SalvaStato.
        If apri = True Then
            Me.Size = New Size(Me.Width, 62)
            apri = False
            BapriChiudi.Image = My.Resources.down
            Me.Opacity = 0.5
            Trasparente = True
            SalvaStato()
            BapriChiudi.ToolTipText = "Apri finestra alle dimensioni originali"
        Else
            Me.Size = New Size(Me.Width, 411)
            apri = True
            BapriChiudi.Image = My.Resources.up
            Trasparente = False
            Me.Opacity = 1
            SalvaStato()
            BapriChiudi.ToolTipText = "Minimizza finestra"
        End If
    End Sub

    Private Sub Btrasparente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btrasparente.Click
        ' Only the opacity changes here; the size is kept. Trasparente is what SalvaStato stores
        ' as "T" or "V".
        Trasparente = Not Trasparente
        Me.Opacity = If(Trasparente, 0.5, 1)
        SalvaStato()
        Btrasparente.ToolTipText = If(Trasparente, "Rendi finestra Visibile", "Rendi finestra Trasparente")
    End Sub

    Private Sub FORM_ResizeEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ResizeEnd
        ' These are the same distances as in Compilasql's Distanze. Later tests override earlier
        ' ones, so the highest filled year box decides.
        SplitContainer1.SplitterDistance = 160
        If VANNO2.Text.Trim <> "" Then SplitContainer1.SplitterDistance = 265
        If VANNO3.Text.Trim <> "" Then SplitContainer1.SplitterDistance = 367
        SalvaStato()
    End Sub

    Private Sub FORM_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The row is deleted by the same three keys that SalvaStato and CaricaIstogramma write
        ' (user, application and Progressivo), with single quotes doubled in the text keys.
        Dim Campi(10) As String
        Dim Valori(10) As String
        Campi(0) = "FUSER"
        Valori(0) = "'" & Replace(User, "'", "''") & "'"
        Campi(1) = "FAPPLICAZ"
        Valori(1) = "'" & Replace(VTIPOAPPLICAZIONE.Text, "'", "''") & "'"
        Campi(2) = "FPROGR"
        Valori(2) = Progressivo
        ' The 2 is the last filled key slot, as in the other panel calls.
        SQLCancella("CFGPANEL0F", Campi, Valori, 2)
    End Sub

    Private Sub BotCerca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotCerca.Click
        ApriSelezioneDocumenti()
    End Sub

    Private Sub FormVenditeMensile_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged
        ' Every move saves the position, so SalvaStato runs many times during a drag.
        SalvaStato()
    End Sub

    ''' <summary>
    ''' One handler serves the three chart buttons; sender picks the type. No chart is drawn without
    ''' a first year.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click, Button7.Click, Button8.Click
        If VANNO.Text.Trim = "" Then
            MsgBox("Attenzione Inserire l' Anno")
        ElseIf sender Is Button6 Then
            Compilasql("BAR3D")
        ElseIf sender Is Button7 Then
            Compilasql("LINE")
        Else
            Compilasql("3DSPINE")
        End If
    End Sub

    Private Sub BotStampa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BotStampa.Click
        ' Each visible chart prints in landscape, at a printer resolution of kind High if one is listed.
        For Each Grafico As Chart In {Chart1, Chart2}
            ' A hidden chart is skipped, so after a load only the chart the last type showed is
            ' printed.
            If Grafico.Visible = True Then
                Grafico.Printing.PrintDocument.DefaultPageSettings.Landscape = True
                ' The resolution kind is compared by its name. If several are "High", the last one
                ' listed is kept.
                For Each Risoluzione As PrinterResolution In Grafico.Printing.PrintDocument.PrinterSettings.PrinterResolutions
                    If Risoluzione.Kind.ToString = "High" Then Grafico.Printing.PrintDocument.DefaultPageSettings.PrinterResolution = Risoluzione
                Next
                ' Passing True shows the print dialog before printing.
                Grafico.Printing.Print(True)
            End If
        Next
    End Sub

    Public Property VConnection() As ADODB.Connection
        Get
            ' DBR is the connection that CaricaIstogramma's monthly queries and the Cerca lookups
            ' use, so it must be set before a chart is loaded.
            Return DBR
        End Get
        Set(ByVal value As ADODB.Connection)
            DBR = value
        End Set
    End Property

    Public Property VConnection2() As ADODB.Connection
        Get
            Return DBR2
        End Get
        Set(ByVal value As ADODB.Connection)
            DBR2 = value
        End Set
    End Property

    Public Property VTipoConnessione() As String
        Get
            Return TipoConnessione
        End Get
        Set(ByVal value As String)
            TipoConnessione = value
        End Set
    End Property

    Public Property Vprogr() As String
        Get
            ' Progressivo is the third key of the panel row; a value of 0 makes SalvaStato write
            ' nothing.
            Return Progressivo
        End Get
        Set(ByVal value As String)
            Progressivo = value
        End Set
    End Property

    Public Property VTrasparente() As Boolean
        Get
            Return Trasparente
        End Get
        Set(ByVal value As Boolean)
            Trasparente = value
        End Set
    End Property

    Public Property VSalvaWidth() As String
        Get
            Return SalvaWidth
        End Get
        Set(ByVal value As String)
            SalvaWidth = value
        End Set
    End Property

    Public Property VSalvaHeight() As String
        Get
            Return SalvaHeight
        End Get
        Set(ByVal value As String)
            SalvaHeight = value
        End Set
    End Property

    Private Sub Chart1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Chart1.MouseDown
        ' The press point and the angles at that moment give MouseMove a fixed origin, so each
        ' move recomputes from the press instead of adding to the last move.
        mouseDownPoint = New Point(e.X, e.Y)
        origRotation = Chart1.ChartAreas(0).Area3DStyle.Rotation
        origInclination = Chart1.ChartAreas(0).Area3DStyle.Inclination
    End Sub

    ''' <summary>
    ''' While the button is held, the drag turns the 3D view: left/right changes the rotation,
    ''' down/up the inclination, counted from the angles held at the press.
    ''' </summary>
    Private Sub Chart1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Chart1.MouseMove
        ' Moves with no button held are ignored, because MouseUp resets the point to empty.
        If mouseDownPoint.IsEmpty Then Exit Sub
        ' Dragging left gives a positive rotation step, and dragging down gives a positive
        ' inclination step.
        Chart1.ChartAreas(0).Area3DStyle.Rotation = Ruota(origRotation, mouseDownPoint.X - e.X, 180)
        Chart1.ChartAreas(0).Area3DStyle.Inclination = Ruota(origInclination, e.Y - mouseDownPoint.Y, 90)
        Chart1.Invalidate()
        Chart1.Update()
    End Sub

    ''' <summary>
    ''' Steps the angle one degree per pixel, wrapping at +/-Limite as the siblings do.
    ''' </summary>
    Private Function Ruota(ByVal Angolo As Integer, ByVal Delta As Integer, ByVal Limite As Integer) As Integer
        ' One step per pixel, with a wrap past the limit. With Angolo 178, Delta 5 and Limite 180,
        ' the steps go 179, 180, then wrap to -180+1 = -179, then -178 and -177, so the result is
        ' -177. A Delta of 0 returns the angle unchanged.
        For i As Integer = 1 To Math.Abs(Delta)
            If Delta > 0 Then
                If Angolo >= Limite Then Angolo = -Limite
                Angolo += 1
            Else
                If Angolo <= -Limite Then Angolo = Limite
                Angolo -= 1
            End If
        Next
        Return Angolo
    End Function

    Private Sub Chart1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Chart1.MouseUp
        ' The press point is reset to empty, so later moves do nothing until the next press.
        Chart1.Cursor = Cursors.Hand
        mouseDownPoint = Point.Empty
    End Sub

    ''' <summary>
    ''' Opens the lookup on DBR; the chosen code and description come back through
    ''' fRicerca_RiceveParametri. A description typed in Filtro narrows the list by prefix.
    ''' </summary>
    Private Const Colonne As String = ",S,Descrizione,S,,S, ,S, ,S, ,A, ,S,100,400,0,0,0,0,0"

    Private Sub Cerca(ByVal Sql As String, ByVal Filtro As String, ByVal Ordine As String, ByVal Codice As TextBox, ByVal Descrizione As TextBox, ByVal Parametri As String)
        ' The description becomes a prefix filter, joined with And when the query already contains
        ' " WHERE " and with Where otherwise. For example, Button9 with "ros" appends Where
        ' (MARCHE.marca Like 'ros%' ).
        If Trim(Descrizione.Text) <> "" Then Sql = Sql & If(InStr(Sql, " WHERE ") > 0, " And (", " Where (") & Filtro & " Like '" & Replace(Trim(Descrizione.Text), "'", "''") & "%' ) "
        MyRicerca = New MyRicerca.FRicerca
        ' The order clause is appended last, after any description filter.
        MyRicerca.VstringaSql = Sql & " Order by " & Ordine
        MyRicerca.VnomeCampo = Codice
        MyRicerca.VnomeCampo2 = Descrizione
        MyRicerca.VConnection = DBR
        MyRicerca.Vparametri = Parametri
        ' ShowDialog blocks until the lookup closes, so the form is disposed only after the result
        ' has come back.
        MyRicerca.ShowDialog()
        MyRicerca.ListView1.Focus()
        MyRicerca.Dispose()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Cerca("SELECT FORNITORI.[cod fornitore], FORNITORI.[rag sociale fornitore], FORNITORI.[indirizzo fornitore], FORNITORI.cap, FORNITORI.città From FORNITORI ", "FORNITORI.[rag sociale fornitore]",
              "FORNITORI.[rag sociale fornitore]", VCodCli1, VdesCli, "Codice Fornitore,S,Ragione Sociale,S,indirizzo,S,CAP ,S,Località ,S, ,A, ,S,100,400,400,100,200,0,0")
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click, Button3.Click
        ' The article lookup uses DB1, not DBR. The same handler fills CodParte1 for Button2 and
        ' Codparte2 for Button3.
        MyRicercaArticoli = New MyRicercaArticoli.FricercaArticoli
        MyRicercaArticoli.VstringaSql = " "
        MyRicercaArticoli.VnomeCampo = If(sender Is Button2, CodParte1, Codparte2)
        MyRicercaArticoli.VConnection = DB1
        MyRicercaArticoli.ShowDialog()
        MyRicercaArticoli.ListView1.Focus()
        MyRicercaArticoli.Dispose()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Cerca("SELECT TabellaIperCategorie.CodIperCategoria, TabellaIperCategorie.IperCategoria FROM TabellaIperCategorie WHERE ((TabellaIperCategorie.CodIperCategoria) <> ' ') ",
              "TabellaIperCategorie.IperCategoria", "IperCategoria", Vclasse1, VDESCLASSE1, "Codice Classe 1" & Colonne)
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim Sql As String = "SELECT [X TABELLA MACROCATEGORIE].macrocategoria, [X TABELLA MACROCATEGORIE].DescMacro FROM [X TABELLA MACROCATEGORIE] WHERE (([X TABELLA MACROCATEGORIE].macrocategoria) <> ' ') "
        ' When a class 1 code is set, the class 2 list shows only the macrocategories under it.
        If Vclasse1.Text.Trim <> "" Then Sql = Sql & " And (([X TABELLA MACROCATEGORIE].CodIperCategoria = '" & Replace(Trim(Vclasse1.Text), "'", "''") & "' )) "
        Cerca(Sql, "[X TABELLA MACROCATEGORIE].DescMacro", "DescMacro", Vclasse2, VDESCLASSE2, "Codice Classe 2" & Colonne)
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Dim Sql As String = "SELECT [CATEGORIE MERCEOLOGICHE].[cod categoria], [CATEGORIE MERCEOLOGICHE].descrizione FROM [CATEGORIE MERCEOLOGICHE] WHERE (([CATEGORIE MERCEOLOGICHE].[cod categoria]) <> ' ') "
        ' When a class 2 code is set, the class 3 list shows only the categories under it.
        If Vclasse2.Text.Trim <> "" Then Sql = Sql & " And (([CATEGORIE MERCEOLOGICHE].macrocategoria) = '" & Replace(Vclasse2.Text, "'", "''") & "') "
        Cerca(Sql, "[CATEGORIE MERCEOLOGICHE].descrizione", "macrocategoria", Vclasse3, VDESCLASSE3, "Codice Classe 3" & Colonne)
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Cerca("SELECT MARCHE.[cod marca], MARCHE.marca FROM MARCHE ", "MARCHE.marca", "marca", Vmarca, VdesMArca, "Marca 1" & Colonne)
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Cerca("SELECT [X TABELLA SETTORE].settore, [X TABELLA SETTORE].SettoreDe FROM [X TABELLA SETTORE] ", "[X TABELLA SETTORE].SettoreDe", "SettoreDe", Vstagione, VdesStagione, "Stagione" & Colonne)
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        Cerca("SELECT TAbellaDepositi.IdDep, TAbellaDepositi.Deposito FROM TAbellaDepositi ", "TAbellaDepositi.Deposito", "Deposito", Vdeposito, VdesDeposito, "Deposito" & Colonne)
    End Sub

    ''' <summary>
    ''' Clears every filter: years, dates, codes and descriptions.
    ''' </summary>
    Private Sub BnuovaRicerca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BnuovaRicerca.Click
        ' Once the years are cleared, the chart buttons refuse until a year is entered. The
        ' emptied date boxes count as no range, so all twelve months are queried.
        For Each Casella As Control In New Control() {VdesCli, VDESCLASSE1, VDESCLASSE2, VDESCLASSE3, VdesMArca, VdesStagione, VdesDeposito, VANNO, VANNO2, VANNO3, Vdata1, Vdata2,
                                                      VCodCli1, CodParte1, Codparte2, Vclasse1, Vclasse2, Vclasse3, Vmarca, Vstagione, Vdeposito}
            Casella.Text = ""
        Next
    End Sub

    ' A code box left empty clears its description, so the next lookup starts unfiltered.
    Private Sub VCodCli1_Leave(sender As Object, e As EventArgs) Handles VCodCli1.Leave
        If VCodCli1.Text.Trim = "" Then VdesCli.Text = ""
    End Sub
    Private Sub Vclasse1_Leave(sender As Object, e As EventArgs) Handles Vclasse1.Leave
        ' Only this box's own description is cleared; the class 2 and class 3 codes under it are
        ' kept.
        If Vclasse1.Text.Trim = "" Then VDESCLASSE1.Text = ""
    End Sub
    Private Sub Vclasse2_Leave(sender As Object, e As EventArgs) Handles Vclasse2.Leave
        If Vclasse2.Text.Trim = "" Then VDESCLASSE2.Text = ""
    End Sub
    Private Sub Vclasse3_Leave(sender As Object, e As EventArgs) Handles Vclasse3.Leave
        If Vclasse3.Text.Trim = "" Then VDESCLASSE3.Text = ""
    End Sub
    Private Sub Vmarca_Leave(sender As Object, e As EventArgs) Handles Vmarca.Leave
        If Vmarca.Text.Trim = "" Then VdesMArca.Text = ""
    End Sub
    Private Sub Vstagione_Leave(sender As Object, e As EventArgs) Handles Vstagione.Leave
        If Vstagione.Text.Trim = "" Then VdesStagione.Text = ""
    End Sub
    Private Sub Vdeposito_Leave(sender As Object, e As EventArgs) Handles Vdeposito.Leave
        If Vdeposito.Text.Trim = "" Then VdesDeposito.Text = ""
    End Sub

End Class
