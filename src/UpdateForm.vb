''' <summary>
''' Shows an update prompt: the constructor records each instance in a shared list and fills the
''' labels, and click handlers do the rest. The update handler asks InstallerLocator for a link,
''' opens it through DefaultBrowserLauncher and closes the form, while the details link opens a
''' fixed page and leaves the form open.
''' </summary>
Public Class UpdateForm

#Region " Form State code - do not modify "

    ''' <summary>
    ''' Weak references let forms listed here still be garbage collected; the list is shared by all
    ''' instances, so each addition is locked.
    ''' </summary>
    Private Shared _forms As New List(Of WeakReference)
    Public Sub New()

        SyncLock _forms
            _forms.Add(New WeakReference(Me))
        End SyncLock

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        Me.Text = gstrPRODUCTNAME & " - 5550100100"

        Dim objStartupValidator As New StartupValidator
        Dim strCurrentversion As String
        strCurrentversion = objStartupValidator.GetLicenseKey()

        objStartupValidator = Nothing

        lblCurrentVersion.Text = "Update"

        lblLatestVersion.Text = "Current version: " & strCurrentversion

    End Sub

#End Region

#Region " Form Members "

    Private Sub lblClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblClose.Click, btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUpdate.Click, lblUpdate.Click
        Dim updateFxNewsAlertLink As String
        Dim WebBrowsingClass As New DefaultBrowserLauncher
        Dim UpdateLocatorClass As New InstallerLocator
        ' The link is fetched before the browser opens, and the form closes only after Open
        ' returns.
        updateFxNewsAlertLink = UpdateLocatorClass.GetUpdateLink()
        WebBrowsingClass.Open(updateFxNewsAlertLink)
        WebBrowsingClass = Nothing
        UpdateLocatorClass = Nothing
        Me.Close()
    End Sub

    Private Sub lblDetails_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDetails.Click
        Dim WebBrowsingClass As New DefaultBrowserLauncher
        WebBrowsingClass.Open("http://product-page.example/")
        WebBrowsingClass = Nothing
    End Sub

    Private Sub UpdateForm_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Me.Focus()
    End Sub

#End Region


End Class
