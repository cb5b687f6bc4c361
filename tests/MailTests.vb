''' <summary>
''' The mail alert, through the SMTP server that the test run starts on this machine (smtp_server.py),
''' which writes each message it receives to the inbox folder.
''' </summary>
Public Class MailTests
    Private ReadOnly inbox As String = Path.Combine(Folder, "inbox")
    ''' <summary>
    ''' Current UTC time cut to the whole minute, so every time derived from it formats the same;
    ''' for example, 14:37:52 becomes 14:37:00.
    ''' </summary>
    Private ReadOnly gmtNow As Date = Date.UtcNow.Date.AddMinutes(Math.Floor(Date.UtcNow.TimeOfDay.TotalMinutes))

    ''' <summary>
    ''' Starts with the program's own mail account's password, unless another is given.
    ''' </summary>
    Private Function StartBeforeTwoEvents(Optional ByVal password As String = Nothing) As MainClass
        ' Two high-impact USD events share the slot three minutes ahead, and a low-impact GBP one
        ' comes later.
        WriteFeed(FeedEvent("Retail Sales", "USD", gmtNow.AddMinutes(3), "High"), _
                  FeedEvent("Core Retail Sales", "USD", gmtNow.AddMinutes(3), "High"), _
                  FeedEvent("CPI", "GBP", gmtNow.AddMinutes(30), "Low"))
        Return Start(Sub()
                         ' The offset moves the event hour to noon local time: at UTC hour 14 it
                         ' is -2, so an event at 14:40 UTC shows as 12:40pm, the value eventTime
                         ' builds below.
                         Settings.UserTimeZoneSetting = 12 - gmtNow.Hour
                         If password IsNot Nothing Then Settings.SmtpPasswordSetting = password
                     End Sub)
    End Function

    Private Function Received() As String()
        ' Creating the folder first keeps GetFiles from throwing before the server has written any
        ' message; names are sorted for a stable order.
        Directory.CreateDirectory(inbox)
        Return Directory.GetFiles(inbox, "*.txt").OrderBy(Function(name) name).ToArray()
    End Function

    <Fact>
    Public Sub AlarmMailsTheNextEventOnceToTheRecipients()
        OnUi(Sub()
                 ' The inbox is shared by every test, so only files that are new since this
                 ' snapshot count.
                 Dim before As String() = Received()
                 Dim main As MainClass = StartBeforeTwoEvents()
                 main.SetUserEmail("trader@localhost,desk@localhost,risk@localhost")
                 main.SetUserAlarm(5)
                 Raise(main.AlarmTimer, "OnTick")
                 Assert.Empty(Messages)

                 Dim mails As String() = Received().Except(before).ToArray()
                 ' The two events at the same time give a single mail, and its subject may name
                 ' either one.
                 Assert.Single(mails)
                 Dim mail As String = File.ReadAllText(mails(0))
                 Dim eventTime As String = gmtNow.AddMinutes(3 + 60 * (12 - gmtNow.Hour)).ToString("h:mmtt", Globalization.CultureInfo.InvariantCulture).ToLowerInvariant()
                 Assert.Contains("To: trader@localhost" & vbLf & "Cc: desk@localhost, risk@localhost" & vbLf, mail)
                 Assert.Matches("Subject: USD - High impact at " & eventTime & ": (Core )?Retail Sales" & vbLf, mail)
                 Assert.Contains("Recipients: trader@localhost, desk@localhost, risk@localhost", mail)
                 ' Line endings in the file are made LF first and then all CRLF, so the body
                 ' matches whichever ending the server wrote.
                 Assert.Contains("Forecast: 1.5%" & vbCrLf & "Previous: 1.2%" & vbCrLf & "Events at this time: 2, scheduled at " & eventTime, mail.Replace(vbCrLf, vbLf).Replace(vbLf, vbCrLf))
             End Sub)
    End Sub

    <Fact>
    Public Sub RefusingServerGivesTheMessage()
        OnUi(Sub()
                 Dim before As String() = Received()
                 ' A recipient the server refuses, then a password it refuses, given in the settings
                 ' in place of the program's own.
                 For Each refused In {(password:=CStr(Nothing), recipient:="nobody@refused.invalid"), _
                                      (password:="not-the-password", recipient:="trader@localhost")}
                     Dim main As MainClass = StartBeforeTwoEvents(refused.password)
                     main.SetUserEmail(refused.recipient)
                     main.SetUserAlarm(5)
                     Pump()
                     Assert.Single(Messages)
                     Assert.StartsWith("Error sending the alert mail: ", Messages(0))
                     Assert.Empty(Received().Except(before))
                 Next
             End Sub)
    End Sub
End Class
