' Builds an email alert from the first row of the main form's NewsGrid and sends it over SMTP to a
' comma-separated recipient list. The constructor sets the sender, port 587, credentials and SSL
' from resources and settings. Until SetRecipients is given something other than the none
' resource, SendAlert sends nothing. SendAlert skips any alert equal to the last one sent, and
' records an alert only after Send returns, so a failed send is tried again on the next identical
' call.
Imports System.Net.Mail

Public NotInheritable Class AlertMailer

#Region "Declarations"
    Private _Mail As MailMessage
    Private _Smtp As SmtpClient
    Private _Recipients As String
    Private _LastAlertSent As String
    ''' <summary>
    ''' Holds the split recipient list: the first entry becomes the To address and the rest become
    ''' CC addresses.
    ''' </summary>
    Private _CCs() As String
#End Region

#Region "Constructors"
    Public Sub New()
        Me._Mail = New MailMessage()
        Me._Smtp = New SmtpClient(My.Resources.smtp_server)
        Try
            Me._Recipients = My.Resources.none
            ' Seeded with the statup_string resource, so an alert string equal to that resource is
            ' treated as already sent.
            Me._LastAlertSent = My.Resources.statup_string
            Me._Mail.From = New MailAddress(My.Resources.from_address)
            Me._Smtp.Port = 587
            Me._Smtp.Credentials = New System.Net.NetworkCredential(My.Resources.from_address, My.Settings.SmtpPasswordSetting)
            Me._Smtp.EnableSsl = True

        Catch ex As Exception
            ' Only failures inside this block reach this handler; an exception from creating the
            ' SmtpClient above goes to the caller.
            MsgBox(My.Resources.send_alert_error + ex.Message)
        End Try
    End Sub
#End Region

#Region "Public Methods"
    Public Sub SetRecipients(ByVal value As String)
        Me._Recipients = value
        Me._CCs = Me._Recipients.Split(","c)
    End Sub

    Public Sub SendAlert(ByVal alertString As String)
        Try
            If Me._Recipients <> My.Resources.none Then
                If alertString <> Me._LastAlertSent Then
                    'create subject
                    Dim subjectString = _
                        My.Forms.MainClass.NewsGrid(0, 0).Value + My.Resources.subject_separator + _
                        My.Forms.MainClass.NewsGrid(3, 0).Value + My.Resources.subject_separator2 + _
                        My.Forms.MainClass.NewsGrid(2, 0).Value + My.Resources.subject_separator3 + _
                        My.Forms.MainClass.NewsGrid(1, 0).Value


                    'create body
                    Dim bodystring = _
                        My.Resources.body_header + My.Forms.MainClass.NewsGrid(4, 0).Value + My.Resources.newLine + _
                        My.Forms.MainClass.NewsGrid(5, 0).Value & System.Environment.NewLine & _
                        My.Resources.same_time_events + My.Forms.MainClass.GetNumberOfEventsAtSameTime.ToString() + My.Resources.same_time_events2 & _
                        My.Forms.MainClass.NewsGrid(2, 0).Value + My.Resources.scheduled_notes & System.Environment.NewLine & System.Environment.NewLine & _
                        My.Resources.mail_signature & System.Environment.NewLine & _
                        My.Resources.not_investment_advice

                    'add recipients
                    Me._Mail.Body = CStr(bodystring)
                    ' Both lists are cleared because _Mail is reused across sends and would
                    ' otherwise collect addresses from earlier alerts.
                    Me._Mail.To.Clear()
                    Me._Mail.CC.Clear()
                    Me._Mail.To.Add(Me._CCs(0))

                    ' With a single recipient this loop does not run and the mail has no CC.
                    For i As Integer = 1 To Me._CCs.Length - 1
                        Me._Mail.CC.Add(New MailAddress(Me._CCs(i)))
                    Next

                    'send
                    Me._Mail.Subject = CStr(subjectString)
                    Me._Smtp.Send(Me._Mail)
                    Me._LastAlertSent = alertString
                End If
            End If
        Catch ex As SmtpException
            ' Only SmtpException is caught, so a malformed address raising FormatException from
            ' MailAddress or To.Add propagates to the caller.
            MsgBox(My.Resources.send_alert_error + ex.Message)
        End Try
    End Sub
#End Region

End Class
