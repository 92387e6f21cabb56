''' <summary>
''' Lists deadlines from SCADENZIARIO0F as all-day appointments in the calendar CAL, coloured by how
''' many days remain until each one is due. CercaScadenze rebuilds the list when the form loads and
''' when the search button is pressed. Clicking an appointment in the daily, weekly or monthly view
''' parses its number from the text, reads that record and stores NumeroScadenza and TipoScadenza. A
''' later double-click uses those stored values to open the matching detail form. Printing prepares
''' printInfo and may cap MaxDate in BeginPrint, then PrintPage draws the current calendar view.
''' </summary>
Public Class Fcalendario

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        CercaScadenze()

    End Sub


    Private Sub Bcerca_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bcerca.Click


        CercaScadenze()

    End Sub
    Public Sub CercaScadenze()
        Dim Appuntamento As Object = New ComponentGo.Calendars.Appointment
        Dim GiorniDiff As Integer

        ' Clearing first keeps a repeated search from adding the same appointments twice.
        CAL.Appointments.Clear()

        StringaSql = "Select SCADENZIARIO0F.* From SCADENZIARIO0F " _
                      & "Where NrScadenza <> 0"
        ' Keeps only rows whose FDATACHIUSURA equals that converted date, and the Order By lists
        ' them by due date.
        StringaSql = StringaSql & " And FDATACHIUSURA = " & DataConv("30/12/1899")

        StringaSql = StringaSql & " Order By FdataScadenza"

        T1.Open(StringaSql, DB1, 1, 3)

        ' MoveFirst runs only when the recordset has at least one row.
        If Not T1.EOF Or Not T1.BOF Then T1.MoveFirst()


        Do While Not T1.EOF

            Appuntamento = New ComponentGo.Calendars.Appointment
            ' The click handlers depend on this text format: up to 30 description characters, then
            ' " Nr. ", the number padded to six digits (42 becomes "000042"), then " Tipo " and
            ' the group.
            Appuntamento.Text = Strings.Left(Convert.ToString(T1.Fields("Fdescrizione").Value), 30) & " Nr. " & Strings.Right("000000" & T1.Fields("NrScadenza").Value, 6) & " Tipo " & T1.Fields("MacroGruppo").Value
            Appuntamento.AllDayEvent = True
            ' The stored time of day is dropped, so the appointment runs from midnight to 01:00 on
            ' the due date.
            Appuntamento.Start = New Date(Year(T1.Fields("FdataScadenza").Value), Month(T1.Fields("FdataScadenza").Value), DateAndTime.Day(T1.Fields("FdataScadenza").Value), 0, 0, 0)
            Appuntamento.End = New Date(Year(T1.Fields("FdataScadenza").Value), Month(T1.Fields("FdataScadenza").Value), DateAndTime.Day(T1.Fields("FdataScadenza").Value), 1, 0, 0)

            ' Whole days from today to the due date pick the colour. For example, -2 gives
            ' LightSteelBlue, 0 gives Salmon, 3 gives Gold, 8 gives LightGreen and 15 gives
            ' FloralWhite. The bands cover every integer.
            GiorniDiff = DateDiff(DateInterval.Day, Today, T1.Fields("FdataScadenza").Value)
            If GiorniDiff < 0 Then Appuntamento.BACKCOLOR = Color.LightSteelBlue
            If GiorniDiff = 0 Then Appuntamento.BACKCOLOR = Color.Salmon
            If GiorniDiff >= 1 And GiorniDiff <= 5 Then Appuntamento.BACKCOLOR = Color.Gold
            If GiorniDiff >= 6 And GiorniDiff <= 10 Then Appuntamento.BACKCOLOR = Color.LightGreen
            If GiorniDiff > 10 Then Appuntamento.BACKCOLOR = Color.FloralWhite
            CAL.Appointments.Add(Appuntamento)

            Appuntamento.EnsureVisible()


            T1.MoveNext()

        Loop

        ' Closing T1 lets the next search open it again with a new query.
        T1.Close()


    End Sub

    Private Sub CAL_MonthlyCalendar_AppointmentClick(ByVal sender As Object, ByVal e As ComponentGo.Calendars.AppointmentClickEventArgs) Handles CAL.MonthlyCalendar.AppointmentClick
        Dim ind As Integer

        ' InStr is 1-based and Substring is 0-based, so ind + 3 skips "Nr." and the following
        ' space. If "Nr." is at position 5, Substring(8) starts at the first digit.
        ind = InStr(e.Appointment.Text, "Nr.", CompareMethod.Text)

        ' The six digits are read from the first "Nr." in the text, matched in any case, so the
        ' text must keep the format built in CercaScadenze.
        NumeroScadenza = Val(e.Appointment.Text.Substring(ind + 3, 6))

        Kcampo(0) = "NrScadenza"
        Kvalore(0) = NumeroScadenza
        SQLLeggi(Me, "SCADENZIARIO0F", Kcampo, Kvalore, 0, "FI", 10)

        ' Double-click later uses TipoScadenza to choose which form to open.
        TipoScadenza = Field(10)

        Vdescrizione.Text = Field(3)
        Vtiposcadenza.Text = Field(1)

    End Sub

    Private Sub CAL_MonthlyCalendar_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles CAL.MonthlyCalendar.DoubleClick

        SubDoubleClick()


    End Sub


    Private Sub BREGISTRA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BREGISTRA.Click

        PrintPreviewDialog1.ShowDialog()
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        Dim font As New Font("Times New Roman", 24)
        e.Graphics.DrawString("Stampa Scadenziario", font, _
                   SystemBrushes.WindowText, e.PageBounds.X + 98, 100)


        ' The frame sits two units outside the area the calendar prints into: 98 against 100, 298
        ' against 300, and width - 196 against width - 200.
        e.Graphics.DrawRectangle(SystemPens.ControlText, e.PageBounds.X + 98, 298, e.PageBounds.Width - 196, 604)
        With printInfo
            .Bounds = New Rectangle(e.PageBounds.X + 100, 300, e.PageBounds.Width - 200, 600)
            CAL.CurrentCalendar.Print(e.Graphics, (printInfo))
            ' PrintPage keeps being raised while printInfo reports that pages remain.
            e.HasMorePages = printInfo.HasMorePage(True)
        End With

    End Sub

    Private Sub PrintDocument1_BeginPrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        printInfo = New ComponentGo.Calendars.PrintInformation
        ' When MaxDate has no limit, it is capped at the first shown date plus VisibleDays, so
        ' printing covers only the visible span. The old value is kept in saveMaxDate.
        saveMaxDate = Me.CAL.MaxDate
        If saveMaxDate = ComponentGo.Calendars.RootCalendar.MaxDateTime Then
            'Configure max date that should be printed
            Me.CAL.MaxDate = Me.CAL.FirstDateTime.Date.AddDays(1 * Me.CAL.VisibleDays)

        End If


    End Sub

    Private Sub CAL_WeeklyCalendar_AppointmentClick(ByVal sender As Object, ByVal e As ComponentGo.Calendars.AppointmentClickEventArgs) Handles CAL.WeeklyCalendar.AppointmentClick
        Dim ind As Integer

        ind = InStr(e.Appointment.Text, "Nr.", CompareMethod.Text)

        ' This uses the same parsing and lookup as the monthly handler, so it depends on the same
        ' text format.
        NumeroScadenza = Val(e.Appointment.Text.Substring(ind + 3, 6))

        Kcampo(0) = "NrScadenza"
        Kvalore(0) = NumeroScadenza
        SQLLeggi(Me, "SCADENZIARIO0F", Kcampo, Kvalore, 0, "FI", 10)

        TipoScadenza = Field(10)

        Vdescrizione.Text = Field(3)
        Vtiposcadenza.Text = Field(1)
    End Sub

    ''' <summary>
    ''' Acts on the values left by the last appointment click. Any TipoScadenza other than CANTIERI
    ''' or GENERALE opens nothing. Each form is shown before its number is set and CodificaCampi is
    ''' called.
    ''' </summary>
    Public Sub SubDoubleClick()
        Select Case TipoScadenza
            Case "CANTIERI"
                FScadCantieri.Show()
                FScadCantieri.VNrScadenza.Text = NumeroScadenza
                FScadCantieri.CodificaCampi()
            Case "GENERALE"
                FScadenze.Show()
                FScadenze.VNrScadenza.Text = NumeroScadenza
                FScadenze.CodificaCampi()
        End Select
    End Sub
    Private Sub CAL_WeeklyCalendar_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles CAL.WeeklyCalendar.DoubleClick

        SubDoubleClick()
    End Sub

    Private Sub Fcalendario_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Keeps the toolbar as wide as the form after every resize.
        ToolStrip2.Size = New System.Drawing.Size(Me.Size.Width, ToolStrip2.Size.Height)

    End Sub

    Private Sub CAL_DailyCalendar_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles CAL.DailyCalendar.DoubleClick
        SubDoubleClick()

    End Sub

    Private Sub CAL_DailyCalendar_AppointmentClick(ByVal sender As Object, ByVal e As ComponentGo.Calendars.AppointmentClickEventArgs) Handles CAL.DailyCalendar.AppointmentClick
        Dim ind As Integer

        ind = InStr(e.Appointment.Text, "Nr.", CompareMethod.Text)

        NumeroScadenza = Val(e.Appointment.Text.Substring(ind + 3, 6))

        Kcampo(0) = "NrScadenza"
        Kvalore(0) = NumeroScadenza
        SQLLeggi(Me, "SCADENZIARIO0F", Kcampo, Kvalore, 0, "FI", 10)

        TipoScadenza = Field(10)

        Vdescrizione.Text = Field(3)
        Vtiposcadenza.Text = Field(1)

    End Sub

    Private Sub BFINE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BFINE.Click
        Me.Close()
    End Sub

End Class
