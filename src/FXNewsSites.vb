''' <summary>
''' Browser window with six preset sites (index 0 to 5) and one custom address (index 6); the index
''' and the custom text are saved in the app settings.
''' </summary>
Public Class FXNewsSites

#Region " Member Variables "
    '---------------------last navigated website------------------
    Dim m_navigatedWebsite As String

    '-------save all website urls 0 to last website----------
    Dim m_websiteArray() As String

    '---------------------array of radio buttons----------------
    Public m_websiteRadioBtns(6) As RadioButton

    'maintain original form height
    Dim m_OriginalHeight As Integer

#End Region

    ''' <summary>
    ''' Order matters: labels strip the "Latest News | " prefix from the shared array before
    ''' tooltips add it back, and the radio array must be filled before the saved choice is applied.
    ''' </summary>
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        'load all website urls to array
        SetWebsiteUrlsToArray()

        'show all website urls on the labels
        SetWebsiteUrlsOnLabels()

        'show all website urls as tooltips
        SetWebsiteUrlsAsTooltip()

        'set radio buttons in array
        LoadRadioButtonsInArray()

        'set saved website on load
        SetWebsiteUrlsOnLoadOfForm()

        'set original height
        Me.m_OriginalHeight = Size.Height

    End Sub


#Region " private event handlers & main functions "
    Private Sub NewsBrowser_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles NewsBrowser.DocumentCompleted
        'Don't automatically assume the page will load, check for a complete ready state on page load
        '**************************************************************************************************
        '********************************Set focus on website load*****************************************
        '**************************************************************************************************

        Try
            If Me.NewsBrowser.ReadyState = WebBrowserReadyState.Complete Then
                'Put focus on page after page has completed loading
                Me.NewsBrowser.Focus()
            End If
        Catch exError As Exception
            MsgBox("ERROR [WEBSITE_ONLOAD()] Error U-821: " & exError.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The saved index must be 0 to 6; any other value throws, and the handler shows a message and
    ''' navigates nowhere.
    ''' </summary>
    Private Sub SetWebsiteUrlsOnLoadOfForm()
        '**************************************************************************************************
        '********************************GET saved website setting*****************************************
        '**************************************************************************************************
        Try
            '--------------get last setting----------------
            Dim n_savedRadioButtonSelected As Integer = My.Settings.WebsiteRdBtnSetting

            '--------------get last user website----------------
            Me.CustomUrlTextBox.Text = My.Settings.UserWebsiteSetting
            ' Setting Text raises TextChanged, which writes 6 into WebsiteRdBtnSetting, so the index
            ' read before is saved back.
            My.Settings.WebsiteRdBtnSetting = n_savedRadioButtonSelected
            Dim inttemp As Integer
            inttemp = 0

            '--------------set all radiobuttons to false----------------
            For inttemp = 0 To Me.m_websiteRadioBtns.Length - 1
                ' Setting Checked in code does not raise Click, so only the explicit navigation
                ' below runs.
                Me.m_websiteRadioBtns(inttemp).Checked = False
            Next

            '--------------set saved setting to true----------------
            Me.m_websiteRadioBtns(n_savedRadioButtonSelected).Checked = True

            '--------------navigate to the saved website----------------
            If n_savedRadioButtonSelected = 6 Then
                'when last website is selected, navigate to user website text
                navigateToWebsite(Me.CustomUrlTextBox.Text)
            Else
                ' This URL is the stripped form, because SetWebsiteUrlsOnLabels edits
                ' m_websiteArray in place.
                navigateToWebsite(m_websiteArray(n_savedRadioButtonSelected))
            End If

        Catch exError As Exception
            MsgBox("ERROR SET WEBSITES ON LOAD U-821: " & exError.Message)
        End Try

    End Sub

    ''' <summary>
    ''' The slot index must match the last digit of each button's Name, which the click handler
    ''' parses.
    ''' </summary>
    Private Sub LoadRadioButtonsInArray()
        'inside groupbox 00 to 06 user
        Try
            '--------------set radio buttons to array----------------
            Me.m_websiteRadioBtns(0) = Me.Link00Button
            Me.m_websiteRadioBtns(1) = Me.Link01Button
            Me.m_websiteRadioBtns(2) = Me.Link02Button
            Me.m_websiteRadioBtns(3) = Me.Link03Button
            Me.m_websiteRadioBtns(4) = Me.Link04Button
            Me.m_websiteRadioBtns(5) = Me.Link05Button
            Me.m_websiteRadioBtns(6) = Me.Link06Button
            '---------------------------------------------------------
        Catch exError As Exception
            MsgBox("ERROR LOAD BUTTONS IN ARRAY U-824: " & exError.Message)
        End Try
    End Sub

    ''' <summary>
    ''' If this fails, m_websiteArray stays Nothing and every later lookup throws into its own
    ''' message box.
    ''' </summary>
    Private Sub SetWebsiteUrlsToArray()
        Try
            'add all websites to array
            Dim buildArrayOfWebsites As New InstallerLocator()
            m_websiteArray = buildArrayOfWebsites.getWebsiteArray()
            buildArrayOfWebsites = Nothing
        Catch exError As Exception
            MsgBox("ERROR SET ALL WEBSITES IN ARRAY U-824: " & exError.Message)
        End Try
    End Sub

    Private Sub SetWebsiteUrlsOnLabels()
        Dim websites() As String
        Dim index As Integer
        Try
            ' Arrays are reference types, so this is the same array, and the Replace below changes
            ' m_websiteArray itself.
            websites = m_websiteArray
            ' Only entries 0 to 5 are touched; the array needs at least six entries, or this
            ' throws before any label is set.
            For index = 0 To 5
                websites(index) = websites(index).Replace("Latest News | ", String.Empty)
            Next

            'set formatted website text for all labels
            Link00Label.Text = CStr(formatWebsiteLengths(websites(0)))
            Link01Label.Text = CStr(formatWebsiteLengths(websites(1)))
            Link02Label.Text = CStr(formatWebsiteLengths(websites(2)))
            Link03Label.Text = CStr(formatWebsiteLengths(websites(3)))
            Link04Label.Text = CStr(formatWebsiteLengths(websites(4)))
            Link05Label.Text = CStr(formatWebsiteLengths(websites(5)))
        Catch exError As Exception
            MsgBox("ERROR SET WEBSITE LABELS: " & exError.Message)
        End Try
    End Sub

    Private Sub SetWebsiteUrlsAsTooltip()
        Try
            'set tooltip for all labels
            LabelToolTip.SetToolTip(Link00Label, "Latest News | " & m_websiteArray(0))
            LabelToolTip.SetToolTip(Link01Label, "Latest News | " & m_websiteArray(1))
            LabelToolTip.SetToolTip(Link02Label, "Latest News | " & m_websiteArray(2))
            LabelToolTip.SetToolTip(Link03Label, "Latest News | " & m_websiteArray(3))
            LabelToolTip.SetToolTip(Link04Label, "Latest News | " & m_websiteArray(4))
            LabelToolTip.SetToolTip(Link05Label, "Latest News | " & m_websiteArray(5))

        Catch exError As Exception
            MsgBox("ERROR SET TOOLTIPS BUTTONS INARRAY U-819: " & exError.Message)
        End Try
    End Sub

#Region " different string length of website urls"
    ''' <summary>
    ''' Text over 25 characters is cut to 25 and "..." is added, so 30 characters become 28. Text of
    ''' 25 or fewer comes back unchanged.
    ''' </summary>
    Private Function formatWebsiteLengths(ByVal FixString As String) As Object
        'set website size here so it fits on form
        'returns formatted website/title text

        Dim FormatString As String
        'set value of formatted string to return
        FormatString = FixString

        '**************************************************************************************************
        '********************************fix long site names to allow to fit on form topbar****************
        '**************************************************************************************************
        If FixString.Length > 25 Then

            'cut off string to 25 
            FormatString = FixString.Substring(0, 25) & "..."
            Return ((FormatString))

        End If

        'always return format
        Return ((FormatString))

    End Function
#End Region


#Region " new way return of website for navigation "
    Private Sub navigateToWebsite(ByVal strWebsite As String)
        '***************************************Navigate to website url passed in to function**********************
        '***************************************this is used everywhere for navigation**********************

        Try
            'set temp value for last navigated address to navigate to on reload click event
            Me.NewsBrowser.Navigate(strWebsite)
            ' This is set only after Navigate returns, so if it throws, Refresh still reloads the
            ' previous address.
            Me.m_navigatedWebsite = strWebsite


        Catch exError As Exception
            MsgBox("ERROR [EnterWebsiteButtonClick()] Error U-823: " & exError.Message)
        End Try

    End Sub


    ''' <summary>
    ''' This handles Click, not CheckedChanged, so radio buttons checked in code do not navigate or
    ''' save.
    ''' </summary>
    Private Sub RadioButtonUserRadioCheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Link00Button.Click, Link01Button.Click, Link02Button.Click, Link03Button.Click, Link04Button.Click, Link05Button.Click, Link06Button.Click
        'this func. is private because is ONLY for radio btns on click
        '**************************************************************************************************
        '********************************SAVE RADIOBTN SETTING*********************************************
        '**************************************************************************************************

        Try

            '**************************************************************************************************
            '********************************capture the chosen radio btn in groupbox**************************
            '**************************************************************************************************
            Dim typeRadioBtn As RadioButton = DirectCast(sender, RadioButton)

            '---------------------set index from radiobutton name ------------------
            Dim indexWebsitetoNavigateTo As Integer
            ' Names run "rdbtnLink00" to "rdbtnLink06", so index 10 is the last digit, e.g.
            ' "rdbtnLink06" gives 6. Renaming a button's Name breaks this, and only one-digit
            ' indexes work.
            indexWebsitetoNavigateTo = CInt(typeRadioBtn.Name.Substring(10))

            '--------------Check if the typeRadioBtn value is 6 for textbox user value----------------
            If indexWebsitetoNavigateTo = 6 Then

                '--------------Navigate to user website---------------
                navigateToWebsite(Me.CustomUrlTextBox.Text)
            Else

                'else go to m_websiteArray(indexWebsitetoNavigateTo) string from radio btns
                navigateToWebsite(m_websiteArray(indexWebsitetoNavigateTo))
            End If

            '---------------------save setting----------------
            My.Settings.WebsiteRdBtnSetting = CInt(indexWebsitetoNavigateTo)
            ' The custom text is saved even when a preset is picked, so it survives the next
            ' session.
            My.Settings.UserWebsiteSetting = Me.CustomUrlTextBox.Text

        Catch exError As Exception
            MsgBox("ERROR [RadioButtonUserRadioCheckedChanged()] Error U-824: " & exError.Message)
        End Try


    End Sub

    Private Sub WebsiteRadioButtonTextboxKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CustomUrlTextBox.KeyDown
        '**************************************************************************************************
        '********************************navigate to user website on enter*********************************
        '**************************************************************************************************
        Try

            If e.KeyCode = Keys.Enter Then
                'go to website and save setting of text
                navigateToWebsite(Me.CustomUrlTextBox.Text)
                ' This marks index 6 as saved but does not check Link06Button on screen.
                FormatUserWebsiteURL()
            End If

        Catch exError As Exception
            MsgBox("ERROR [WebsiteButtontextBoxClick()] Error U-821: " & exError.Message)
        End Try

    End Sub


    Private Sub FormatUserWebsiteURL()
        'save m_navigatedWebsite to user input
        Me.m_navigatedWebsite = Me.CustomUrlTextBox.Text
        '-----save user text box-------------
        My.Settings.UserWebsiteSetting = Me.CustomUrlTextBox.Text
        '-----check rd btn user-------------
        My.Settings.WebsiteRdBtnSetting = 6
    End Sub

#Region " 1 and 2 Find textbox User as m_websiteRadioBtn on text change no enter "
    ''' <summary>
    ''' This runs on every keystroke, so the saved index becomes 6 and Refresh targets the typed text
    ''' even without Enter. It also runs on the Text set during load, which saves the index back.
    ''' </summary>
    Private Sub textBoxChangedTextClick(ByVal sender As Object, ByVal e As EventArgs) Handles CustomUrlTextBox.TextChanged
        Me.FormatUserWebsiteURL()
    End Sub

    ''' <summary>
    ''' Checking the button here does not raise Click, so nothing navigates until Enter or a button
    ''' click.
    ''' </summary>
    Private Sub textBoxClick(ByVal sender As Object, ByVal e As EventArgs) Handles CustomUrlTextBox.Click
        '************************************textbox set rb 6 to be the selected radio button on click event************************************
        m_websiteRadioBtns(6).Checked = True
    End Sub

#End Region

#Region " GO BUTTON to navigate to website"
    Private Sub RefreshButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles RefreshButton.Click
        '**************************************************************************************************
        '********************************reload last navigated website*************************************
        '**************************************************************************************************
        Try
            ' This reloads m_navigatedWebsite, which TextChanged may have replaced with typed text
            ' that was never visited.
            navigateToWebsite(Me.m_navigatedWebsite)

        Catch exError As Exception
            MsgBox("ERROR [Go Button Website()] Error U-829: " & exError.Message)
        End Try

    End Sub
#End Region

#End Region

    Private Sub FXNewsSites_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Resize
    End Sub

    ''' <summary>
    ''' The main window was hidden while this form was open, so closing it shows the main window again
    ''' and activates it, as a window manager would otherwise bring it back minimized.
    ''' </summary>
    Private Sub FXNewsSites_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        My.Forms.MainClass.Show()
        My.Forms.MainClass.Activate()
    End Sub

#End Region


End Class
