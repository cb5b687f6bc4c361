''' <summary>
''' The calendar: the feed in the week grid and today's grid, in the user's zone, the week radios,
''' refresh, removal, an unreadable feed and the filter.
''' </summary>
Public Class CalendarTests
    ' GMT now to the minute; with this offset and DST the user's clock shows about noon, so that the
    ' events an hour or two either side of now fall on the user's today.
    Private ReadOnly gmtNow As Date = Date.UtcNow.Date.AddMinutes(Math.Floor(Date.UtcNow.TimeOfDay.TotalMinutes))
    ''' <summary>
    ''' With DST the user's clock is GMT + zone + 1, e.g. GMT 14:37 gives zone -3 and 12:37, so the
    ''' events from an hour before to two hours after fall on the user's today.
    ''' </summary>
    Private ReadOnly zone As Integer = 11 - gmtNow.Hour

    Private Function StartInZone() As MainClass
        Return Start(Sub()
                         Settings.UserTimeZoneSetting = zone
                         Settings.DSTSetting = 1
                     End Sub)
    End Function

    ''' <summary>
    ''' The GMT time as the grids should show it, in the feed's own format, e.g. GMT 13:37 with zone
    ''' -3 and DST gives "11:37am".
    ''' </summary>
    Private Function UserClock(ByVal gmt As Date) As String
        Return gmt.AddHours(zone + 1).ToString("h:mmtt", Globalization.CultureInfo.InvariantCulture).ToLowerInvariant()
    End Function

    ''' <summary>
    ''' Four events today (one an hour past, two sharing +60 minutes, one at +120), one tomorrow and
    ''' one in three days, each with its own currency.
    ''' </summary>
    Private Sub WriteWeek()
        WriteFeed(FeedEvent("Retail Sales", "USD", gmtNow.AddMinutes(60), "High"), _
                  FeedEvent("ZEW Sentiment", "EUR", gmtNow.AddMinutes(60), "Medium"), _
                  FeedEvent("Bank Holiday", "JPY", gmtNow.AddMinutes(-60), "Holiday"), _
                  FeedEvent("CPI", "GBP", gmtNow.AddMinutes(120), "Low"), _
                  FeedEvent("Policy Rate", "CHF", gmtNow.AddDays(1), "High"), _
                  FeedEvent("Employment", "AUD", gmtNow.AddDays(3), "Low"))
    End Sub

    ''' <summary>
    ''' The values of one column as strings, in row order.
    ''' </summary>
    Private Shared Function Column(ByVal grid As DataGridView, ByVal index As Integer) As String()
        Return grid.Rows.Cast(Of DataGridViewRow)().Select(Function(row) CStr(row.Cells(index).Value)).ToArray()
    End Function

    <Fact>
    Public Sub WeekGridShowsTheFeedInTheUserZoneColouredByImpact()
        WriteWeek()
        OnUi(Sub()
                 Dim main As MainClass = StartInZone()
                 ' Both sides are sorted, so only which currencies appear is checked, not the row
                 ' order.
                 Assert.Equal({"JPY", "USD", "EUR", "GBP", "CHF", "AUD"}.OrderBy(Function(code) code), Column(main.LevelsGrid, 2).OrderBy(Function(code) code))
                 Assert.Equal(UserClock(gmtNow.AddMinutes(-60)), main.LevelsGrid(1, 0).Value)
                 Assert.Equal("6", main.FirstValueLabel.Text)
                 ' ToDictionary throws on a repeated key, which WriteWeek avoids by giving each
                 ' event its own currency.
                 Dim colours = main.LevelsGrid.Rows.Cast(Of DataGridViewRow)().ToDictionary(Function(row) CStr(row.Cells(2).Value), Function(row) row.DefaultCellStyle.BackColor)
                 Assert.Equal(Color.Red, colours("USD"))
                 Assert.Equal(Color.Orange, colours("EUR"))
                 Assert.Equal(Color.Yellow, colours("GBP"))
             End Sub)
    End Sub

    <Fact>
    Public Sub WeekRadiosShowAllTodaysAndTomorrowsEvents()
        WriteWeek()
        OnUi(Sub()
                 Dim main As MainClass = StartInZone()
                 ' The second radio is expected to show today's four events, the past one
                 ' included; the third, tomorrow's single CHF event.
                 Click(main.LevelsSecondRadio)
                 Assert.Equal({"JPY", "USD", "EUR", "GBP"}.OrderBy(Function(code) code), Column(main.LevelsGrid, 2).OrderBy(Function(code) code))
                 Click(main.LevelsThirdRadio)
                 Assert.Equal({"CHF"}, Column(main.LevelsGrid, 2))
                 Click(main.LevelsFirstRadio)
                 Assert.Equal(6, main.LevelsGrid.RowCount)
             End Sub)
    End Sub

    <Fact>
    Public Sub TodaysGridShowsComingEventsSoonestFirstWithTheLeadingRunHighlighted()
        WriteWeek()
        OnUi(Sub()
                 Dim main As MainClass = StartInZone()
                 ' Today's grid leaves out the event already past; the two at +60 tie, so only the
                 ' set of their titles is checked.
                 Assert.Equal({"CPI"}, Column(main.NewsGrid, 1).Skip(2))
                 Assert.Equal({"Retail Sales", "ZEW Sentiment"}, Column(main.NewsGrid, 1).Take(2).OrderBy(Function(title) title))
                 Assert.Equal(UserClock(gmtNow.AddMinutes(60)), main.NewsGrid(2, 0).Value)
                 ' The leading run is the two events sharing the soonest time, both expected in
                 ' LawnGreen, while the label counts all three rows.
                 Assert.Equal(2, main.GetNumberOfEventsAtSameTime)
                 Assert.Equal("3", main.SecondValueLabel.Text)
                 Assert.Equal({Color.LawnGreen, Color.LawnGreen}, main.NewsGrid.Rows.Cast(Of DataGridViewRow)().Take(2).Select(Function(row) row.DefaultCellStyle.BackColor))
                 Assert.NotEqual(Color.LawnGreen, main.NewsGrid.Rows(2).DefaultCellStyle.BackColor)
             End Sub)
    End Sub

    <Fact>
    Public Sub RefreshPictureReloadsTheFeed()
        WriteFeed(FeedEvent("Retail Sales", "USD", gmtNow.AddMinutes(60), "High"))
        OnUi(Sub()
                 Dim main As MainClass = StartInZone()
                 Assert.Equal(1, main.NewsGrid.RowCount)
                 ' Rewriting the file alone changes nothing until the refresh picture reloads it.
                 WriteWeek()
                 Click(main.RefreshPicture)
                 Assert.Equal(6, main.LevelsGrid.RowCount)
                 Assert.Equal(3, main.NewsGrid.RowCount)
             End Sub)
    End Sub

    <Fact>
    Public Sub EventsAreRemovedByTheDeletePictureAndByRightClick()
        WriteWeek()
        OnUi(Sub()
                 Dim main As MainClass = StartInZone()
                 ' Removing one of the two leading events shortens the run to one, and the
                 ' remaining one at +60 keeps the highlight.
                 main.NewsGrid.Rows(0).Selected = True
                 Click(main.DeleteEventPicture)
                 Assert.Equal(2, main.NewsGrid.RowCount)
                 Assert.Equal(1, main.GetNumberOfEventsAtSameTime)
                 Assert.Equal(Color.LawnGreen, main.NewsGrid.Rows(0).DefaultCellStyle.BackColor)
                 Assert.NotEqual(Color.LawnGreen, main.NewsGrid.Rows(1).DefaultCellStyle.BackColor)

                 ' A right press two pixels inside the first row's title cell is expected to
                 ' remove that row, leaving CPI.
                 Dim cell As Rectangle = main.NewsGrid.GetCellDisplayRectangle(1, 0, False)
                 Raise(main.NewsGrid, "OnMouseDown", New MouseEventArgs(MouseButtons.Right, 1, cell.X + 2, cell.Y + 2, 0))
                 Assert.Equal({"CPI"}, Column(main.NewsGrid, 1))
                 Assert.Equal(1, main.GetNumberOfEventsAtSameTime)
                 Assert.Equal("1", main.SecondValueLabel.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub UnreadableFeedGivesOneMessageAndEmptyGrids()
        ' Text that is not XML: exactly one message is expected, and Messages was cleared when the
        ' program launched.
        File.WriteAllText(FeedFile, "no calendar here")
        OnUi(Sub()
                 Dim main As MainClass = StartInZone()
                 Assert.Equal(1, Messages.Count)
                 Assert.StartsWith("Error reading the calendar feed", Messages(0))
                 Assert.Equal(0, main.LevelsGrid.RowCount)
                 Assert.Equal(0, main.NewsGrid.RowCount)
             End Sub)
    End Sub

    <Fact>
    Public Sub OnlySelectedCurrenciesShowAndNoSelectedImpactFiltersNothing()
        ' The marks come from StringTable for these ids, and the settings are built from the same
        ' calls, so the test does not rest on their text.
        Dim checkedMark As String = StringTable.GetString(1812498013)
        Dim uncheckedMark As String = StringTable.GetString(1812498280)
        WriteWeek()
        OnUi(Sub()
                 Dim main As MainClass = Start(Sub()
                                                   Settings.UserTimeZoneSetting = zone
                                                   Settings.DSTSetting = 1
                                                   ' USD and CHF are ticked, EUR is not, and both
                                                   ' impacts are unticked, which must filter by
                                                   ' currency only.
                                                   Settings.CurrencySetting = "USD" & checkedMark & ",CHF" & checkedMark & ",EUR" & uncheckedMark
                                                   Settings.ImpactSetting = uncheckedMark & "High," & uncheckedMark & "Low"
                                               End Sub)
                 Assert.Equal({"CHF", "USD"}, Column(main.LevelsGrid, 2).OrderBy(Function(code) code))
                 ' Today's grid shows only USD, since the CHF event is tomorrow.
                 Assert.Equal({"USD"}, Column(main.NewsGrid, 0))

                 WriteFeed(FeedEvent("Retail Sales", "USD", gmtNow.AddMinutes(60), "High"), _
                           FeedEvent("Trade Balance", "USD", gmtNow.AddMinutes(90), "Low"), _
                           FeedEvent("CPI", "GBP", gmtNow.AddMinutes(120), "Low"))
                 ' Submit reloads the new feed under the same filter: both USD events, the Low one
                 ' included, and no GBP.
                 Click(main.SubmitButton)
                 Assert.Equal({"Retail Sales", "Trade Balance"}, Column(main.NewsGrid, 1))
             End Sub)
    End Sub
End Class
