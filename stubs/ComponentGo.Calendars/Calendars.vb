' Stand-in for the commercial calendar control ComponentGo.Calendars (ComboCalendar with its day, week and month
' views): a plain control that holds its appointments, draws them as rows in day cells, raises AppointmentClick
' when one is clicked and prints the shown days page by page.
Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace ComponentGo.Calendars

    <Flags> Public Enum CalendarView
        DailyView = 1
        WeeklyView = 2
        MonthlyView = 4
    End Enum

    ' Kept as set (the form casts 72 and 257); the plain control has no behaviours or buttons to choose from.
    <Flags> Public Enum BehaviorOptions
        None = 0
    End Enum

    <Flags> Public Enum VisibleButtons
        None = 0
    End Enum

    Public Class Appointment
        Public Property Text As String = ""
        Public Property AllDayEvent As Boolean
        Public Property Start As Date
        Public Property [End] As Date
        Public Property BackColor As Color = Color.White
        Friend Owner As ComboCalendar

        ''' <summary>Moves the calendar so that the appointment's day is among the days shown.</summary>
        Public Sub EnsureVisible()
            If Owner IsNot Nothing Then Owner.ShowDate(Start.Date)
        End Sub
    End Class

    Public Class AppointmentCollection
        Inherits Collection(Of Appointment)
        Private ReadOnly Owner As ComboCalendar

        Friend Sub New(owner As ComboCalendar)
            Me.Owner = owner
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As Appointment)
            item.Owner = Owner
            MyBase.InsertItem(index, item)
            Owner.CurrentCalendar.Invalidate()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Owner.CurrentCalendar.Invalidate()
        End Sub
    End Class

    Public Class AppointmentClickEventArgs
        Inherits EventArgs
        Public ReadOnly Property Appointment As Appointment

        Public Sub New(appointment As Appointment)
            Me.Appointment = appointment
        End Sub
    End Class

    Public Class PrintInformation
        Public Property Bounds As Rectangle
        Friend Started As Boolean, PageFirst As Date, NextFirst As Date, Last As Date

        ''' <summary>True while days before the calendar's MaxDate are left to print; with advance, the next Print starts there.</summary>
        Public Function HasMorePage(advance As Boolean) As Boolean
            HasMorePage = Started AndAlso NextFirst < Last
            If HasMorePage AndAlso advance Then PageFirst = NextFirst
        End Function
    End Class

    ''' <summary>One view: DayCount days from the calendar's first date, seven cells to a row.</summary>
    Public MustInherit Class RootCalendar
        Inherits Control
        Public Shared ReadOnly MaxDateTime As Date = Date.MaxValue
        Public Event AppointmentClick As EventHandler(Of AppointmentClickEventArgs)
        Public Property CalendarVersion As Byte
        Public Property FreeHourColor As Color = Color.White
        Public Property TodayMarkerColor As Color = Color.Red
        Protected ReadOnly Owner As ComboCalendar

        Friend Sub New(owner As ComboCalendar)
            Me.Owner = owner
            DoubleBuffered = True
            Dock = DockStyle.Fill
        End Sub

        Public Property FirstDate As Date
            Get
                Return Owner.FirstDateTime
            End Get
            Set(value As Date)
                Owner.FirstDateTime = value
            End Set
        End Property

        Friend MustOverride ReadOnly Property DayCount As Integer

        Protected Overridable ReadOnly Property LabelFormat As String
            Get
                Return "{0:D}"
            End Get
        End Property

        ''' <summary>Draws the page's days into info.Bounds; the first page starts on the calendar's first date.</summary>
        Public Sub Print(g As Graphics, info As PrintInformation)
            If Not info.Started Then info.PageFirst = Owner.FirstDateTime.Date : info.Started = True
            Walk(g, info.PageFirst, info.Bounds, Point.Empty)
            info.NextFirst = info.PageFirst.AddDays(DayCount)
            info.Last = Owner.MaxDate
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Walk(e.Graphics, Owner.FirstDateTime.Date, New Rectangle(0, 0, Width - 1, Height - 1), Point.Empty)
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            Dim a = Walk(Nothing, Owner.FirstDateTime.Date, New Rectangle(0, 0, Width - 1, Height - 1), e.Location)
            If a IsNot Nothing Then RaiseEvent AppointmentClick(Me, New AppointmentClickEventArgs(a))
        End Sub

        ' Lays out the days from first inside bounds: a date label atop each cell, then one row per appointment of
        ' that day. Draws when g is set; otherwise returns the appointment whose row holds pt.
        Private Function Walk(g As Graphics, first As Date, bounds As Rectangle, pt As Point) As Appointment
            Dim cols = Math.Min(7, DayCount), lineH = Font.Height + 2
            Dim w = bounds.Width \ cols, h = bounds.Height \ CInt(Math.Ceiling(DayCount / cols))
            For i = 0 To DayCount - 1
                Dim day = first.AddDays(i)
                Dim cell As New Rectangle(bounds.X + (i Mod cols) * w, bounds.Y + (i \ cols) * h, w, h)
                If g IsNot Nothing Then
                    Using b As New SolidBrush(FreeHourColor), p As New Pen(If(day = Today, TodayMarkerColor, SystemColors.ControlDark))
                        g.FillRectangle(b, cell)
                        g.DrawRectangle(p, cell)
                    End Using
                    g.DrawString(String.Format(LabelFormat, day), Font, Brushes.Black, cell.X + 2, cell.Y + 1)
                End If
                Dim y = cell.Y + lineH
                For Each a In Owner.Appointments.Where(Function(x) x.Start.Date = day)
                    Dim r As New Rectangle(cell.X + 2, y, cell.Width - 4, lineH - 1)
                    If g IsNot Nothing Then
                        Using b As New SolidBrush(a.BackColor)
                            g.FillRectangle(b, r)
                        End Using
                        g.DrawString(a.Text, Font, Brushes.Black, r)
                    ElseIf r.Contains(pt) Then
                        Return a
                    End If
                    y += lineH
                Next
            Next
            Return Nothing
        End Function
    End Class

    Public Class DailyCalendar
        Inherits RootCalendar

        Friend Sub New(owner As ComboCalendar)
            MyBase.New(owner)
        End Sub

        Friend Overrides ReadOnly Property DayCount As Integer
            Get
                Return 1
            End Get
        End Property
    End Class

    Public Class WeeklyCalendar
        Inherits RootCalendar
        Public Property DateLabelFormat As String = "{0:d}"
        Public Property ShowAnalogClock As Boolean

        Friend Sub New(owner As ComboCalendar)
            MyBase.New(owner)
        End Sub

        Friend Overrides ReadOnly Property DayCount As Integer
            Get
                Return 7
            End Get
        End Property

        Protected Overrides ReadOnly Property LabelFormat As String
            Get
                Return DateLabelFormat
            End Get
        End Property
    End Class

    Public Class MonthlyCalendar
        Inherits RootCalendar
        Public Property DayLabelFormat As String = "{0:d}"

        Friend Sub New(owner As ComboCalendar)
            MyBase.New(owner)
        End Sub

        Friend Overrides ReadOnly Property DayCount As Integer
            Get
                Return Owner.VisibleDays
            End Get
        End Property

        Protected Overrides ReadOnly Property LabelFormat As String
            Get
                Return DayLabelFormat
            End Get
        End Property
    End Class

    ''' <summary>The calendar: its appointments, the three views (one shown at a time) and a bar to switch and move.</summary>
    Public Class ComboCalendar
        Inherits Control
        Public Property BehaviorsOptions As BehaviorOptions
        Public Property CalendarVersion As Byte
        Public Property VisibleButtons As VisibleButtons
        Public Property MaxDate As Date = RootCalendar.MaxDateTime
        Public ReadOnly Property Appointments As AppointmentCollection
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property DailyCalendar As DailyCalendar
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property WeeklyCalendar As WeeklyCalendar
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property MonthlyCalendar As MonthlyCalendar
        Private ReadOnly Calendars As RootCalendar()
        Private ReadOnly ViewButtons As Button()
        Private _view As CalendarView = CalendarView.MonthlyView
        Private _views As CalendarView = CalendarView.DailyView Or CalendarView.WeeklyView Or CalendarView.MonthlyView
        Private _first As Date = Today
        Private _visibleDays As Integer = 35

        Public Sub New()
            Appointments = New AppointmentCollection(Me)
            DailyCalendar = New DailyCalendar(Me)
            WeeklyCalendar = New WeeklyCalendar(Me)
            MonthlyCalendar = New MonthlyCalendar(Me)
            Calendars = {DailyCalendar, WeeklyCalendar, MonthlyCalendar}
            Controls.AddRange(Calendars)
            Dim bar As New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 30}
            ViewButtons = {New Button With {.Text = "Day"}, New Button With {.Text = "Week"}, New Button With {.Text = "Month"}}
            Dim back As New Button With {.Text = "<"}, forward As New Button With {.Text = ">"}
            AddHandler back.Click, Sub() FirstDateTime = FirstDateTime.AddDays(-CurrentCalendar.DayCount)
            AddHandler forward.Click, Sub() FirstDateTime = FirstDateTime.AddDays(CurrentCalendar.DayCount)
            For i = 0 To 2
                Dim v = CType(1 << i, CalendarView)
                AddHandler ViewButtons(i).Click, Sub() CurrentView = v
            Next
            bar.Controls.AddRange({back, forward})
            bar.Controls.AddRange(ViewButtons)
            Controls.Add(bar)
            CurrentView = CalendarView.MonthlyView
        End Sub

        Public Property CurrentView As CalendarView
            Get
                Return _view
            End Get
            Set(value As CalendarView)
                _view = value
                For i = 0 To 2
                    Calendars(i).Visible = (value = CType(1 << i, CalendarView))
                Next
            End Set
        End Property

        Public ReadOnly Property CurrentCalendar As RootCalendar
            Get
                Return Calendars(Array.IndexOf({CalendarView.DailyView, CalendarView.WeeklyView, CalendarView.MonthlyView}, _view))
            End Get
        End Property

        ''' <summary>The views the bar offers.</summary>
        Public Property Views As CalendarView
            Get
                Return _views
            End Get
            Set(value As CalendarView)
                _views = value
                For i = 0 To 2
                    ViewButtons(i).Visible = (value And CType(1 << i, CalendarView)) <> 0
                Next
            End Set
        End Property

        Public Property FirstDateTime As Date
            Get
                Return _first
            End Get
            Set(value As Date)
                _first = value
                CurrentCalendar.Invalidate()
            End Set
        End Property

        ''' <summary>Days the month view shows.</summary>
        Public Property VisibleDays As Integer
            Get
                Return _visibleDays
            End Get
            Set(value As Integer)
                _visibleDays = value
                CurrentCalendar.Invalidate()
            End Set
        End Property

        Friend Sub ShowDate(day As Date)
            If day < FirstDateTime.Date OrElse day >= FirstDateTime.Date.AddDays(CurrentCalendar.DayCount) Then FirstDateTime = day
        End Sub
    End Class
End Namespace
