Option Strict On

Imports System.Xml
Imports System.Data
Imports FXNewsAlert.My

Public NotInheritable Class DataStore
    ' Variables
    Private newsDocument As New XmlDocument()
    ''' <summary>
    ''' The VB bound is the last index, so this holds seven elements, indexes 0 to 6.
    ''' </summary>
    Private newsArray(6) As String
    Private arrayFXHeadlineSource As New ArrayList() ' -- headline source
    Private arraySource As New ArrayList() ' -- original source
    Private arrayFXHeadlineCurrency As New ArrayList() ' -- headline currency
    Private arrayCurrency As New ArrayList() ' -- original currency
    Private arrayFXHeadlineImportance As New ArrayList() ' -- headline importance
    Private arrayImportance As New ArrayList() ' -- original importance
    Private arrayFXHeadline As New ArrayList() ' -- headline
    Private arrayContent As New ArrayList() ' -- content
    Private arrayDate As New ArrayList() ' -- datetime
    Private arrayIdentification As New ArrayList() ' -- identification tag
    Private arrayCombinedCurrency As New ArrayList() ' -- second currency
    Private arrayCombinedImportance As New ArrayList() ' -- secondary importance
    Private arrayCombinedSource As New ArrayList()
    Private newsDataTable As New DataTable()
    Private dataTableCurrency As New DataTable()
    Private dataTableImportance As New DataTable()
    ''' <summary>
    ''' Each DataStore creates its own StateHolder and InstallerLocator when constructed. They are
    ''' not shared between instances.
    ''' </summary>
    Private newsStandardClass As New StateHolder()
    Private helperClass As New InstallerLocator()

    ''' <summary>
    ''' The week layout of LevelsGrid, and the layout of today's coming events in NewsGrid with the
    ''' event's time in the user's zone last (NewsGrid hides it).
    ''' </summary>
    Private Shared ReadOnly weekColumns() As String = {"Date", "Time", "Currency", "Event", "Impact", "Forecast", "Previous"}
    Private Shared ReadOnly comingColumns() As String = {"Currency", "Event", "Time", "Impact", "Forecast", "Previous", "When"}
    Private ReadOnly selectionFilter As FilterSettings

    Public Sub New(ByVal filter As FilterSettings)
        selectionFilter = filter
    End Sub

    ''' <summary>
    ''' A time in GMT as the user sees it: GMT plus UserTimeZoneSetting, and one hour more when
    ''' DSTSetting is 1.
    ''' </summary>
    Public Shared Function UserTime(ByVal gmt As Date) As Date
        Return gmt.AddHours(My.Settings.UserTimeZoneSetting + My.Settings.DSTSetting)
    End Function

    ''' <summary>
    ''' Reads the feed at NewsFeedLocationSetting into the table. A feed that cannot be read leaves
    ''' the table empty after one message.
    ''' </summary>
    Public Sub LoadData()
        newsDataTable = New DataTable()
        For Each column As String In weekColumns
            newsDataTable.Columns.Add(column)
        Next
        newsDataTable.Columns.Add("When", GetType(Date))
        Try
            newsDocument.Load(My.Settings.NewsFeedLocationSetting)
        Catch ex As Exception
            MsgBox("Error reading the calendar feed: " & ex.Message)
            Return
        End Try
        Dim fieldNames() As String = {"title", "country", "date", "time", "impact", "forecast", "previous"}
        For Each item As XmlNode In newsDocument.SelectNodes("//event")
            For index As Integer = 0 To 6
                Dim field As XmlNode = item.SelectSingleNode(fieldNames(index))
                newsArray(index) = If(field Is Nothing, String.Empty, field.InnerText.Trim())
            Next
            ' Events without a clock time (All Day, Tentative) keep their GMT date and their text.
            Dim gmt As Date
            Dim eventDate As String = newsArray(2)
            Dim eventTime As String = newsArray(3)
            Dim eventWhen As Date
            If Date.TryParseExact(newsArray(2) & " " & newsArray(3), "MM-dd-yyyy h:mmtt", CultureInfo.InvariantCulture, DateTimeStyles.None, gmt) Then
                eventWhen = UserTime(gmt)
                eventDate = eventWhen.ToString("MM-dd-yyyy", CultureInfo.InvariantCulture)
                eventTime = eventWhen.ToString("h:mmtt", CultureInfo.InvariantCulture).ToLowerInvariant()
            ElseIf Date.TryParseExact(newsArray(2), "MM-dd-yyyy", CultureInfo.InvariantCulture, DateTimeStyles.None, gmt) Then
                eventWhen = gmt
            Else
                Continue For
            End If
            newsDataTable.Rows.Add(eventDate, eventTime, newsArray(1), newsArray(0), newsArray(4), newsArray(5), newsArray(6), eventWhen)
        Next
    End Sub

    Public Function LoadFxStreetNewsFeedDataToGrid() As DataTable
        Return SelectEvents(Date.MinValue, Date.MaxValue, weekColumns)
    End Function

    Public Function LoadAmFxNewsFeedDataToGrid() As DataTable
        Dim today As Date = UserTime(Date.UtcNow).Date
        Return SelectEvents(today, today.AddDays(1), weekColumns)
    End Function

    Public Function LoadMyCalDataToGrid() As DataTable
        Dim today As Date = UserTime(Date.UtcNow).Date
        Return SelectEvents(today.AddDays(1), today.AddDays(2), weekColumns)
    End Function

    ''' <summary>
    ''' Today's events still to come, soonest first.
    ''' </summary>
    Public Function LoadTodaysComingEvents() As DataTable
        Dim userNow As Date = UserTime(Date.UtcNow)
        Return SelectEvents(userNow, userNow.Date.AddDays(1), comingColumns)
    End Function

    ''' <summary>
    ''' The events from firstTime up to lastTime, in time order, whose currency and impact are
    ''' selected in the filter; a list with no selected key filters nothing.
    ''' </summary>
    Private Function SelectEvents(ByVal firstTime As Date, ByVal lastTime As Date, ByVal columns() As String) As DataTable
        Dim currencies As ArrayList = selectionFilter.GetSelectedCurrencies()
        Dim impacts As ArrayList = selectionFilter.GetSelectedImpacts()
        Dim selected As DataTable = newsDataTable.Clone()
        For Each row As DataRow In newsDataTable.Select(String.Empty, "When")
            Dim eventWhen As Date = CDate(row("When"))
            If eventWhen >= firstTime AndAlso eventWhen < lastTime AndAlso IsSelected(currencies, row("Currency")) AndAlso IsSelected(impacts, row("Impact")) Then
                selected.ImportRow(row)
            End If
        Next
        Return New DataView(selected).ToTable(False, columns)
    End Function

    Private Shared Function IsSelected(ByVal keys As ArrayList, ByVal value As Object) As Boolean
        Return keys Is Nothing OrElse keys.Count = 0 OrElse keys.Contains(value)
    End Function
End Class
