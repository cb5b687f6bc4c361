' Declares the controls of a Windows Forms window together with the private state the form keeps,
' and releases the form's component container when the form is disposed. Every control is held in
' a Friend WithEvents field, so any member of this partial class can bind its events through
' Handles clauses, and code in the same assembly can reach the controls directly. The remaining
' fields hold settings objects, timing values, flags and drag state, which the form's other
' members share. Option Strict On forbids implicit narrowing conversions and late binding
' throughout the file.
Option Strict On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MainClass
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new control to one of them moves any
    ''' Handles-bound handlers to the new instance and detaches them from the old one.
    ''' </summary>
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents lblTotalEvents As System.Windows.Forms.Label
    Friend WithEvents RadioButtonTodaysEvents As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonAllEvents As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBoxWeeklyEvents As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblPercentage As System.Windows.Forms.Label
    Friend WithEvents lblTodayEvents As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblNextEvent As System.Windows.Forms.Label
    Friend WithEvents groupBoxAlarmSlider As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxTodaysEvents As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBoxNextEventCountdown As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Windows Forms timers raise Tick on the UI thread, so their handlers can update labels, grids
    ''' and picture boxes without marshalling calls across threads.
    ''' </summary>
    Friend WithEvents timerCountdown As System.Windows.Forms.Timer

    Friend WithEvents lblMacBarMax As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip

    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents chkBoxMute As System.Windows.Forms.CheckBox

    Friend WithEvents btnImpact As System.Windows.Forms.Button
    Friend WithEvents picBoxCountDown As System.Windows.Forms.PictureBox
    Friend WithEvents picBoxLed As System.Windows.Forms.PictureBox
    Friend WithEvents timerLedFlash As System.Windows.Forms.Timer
    Friend WithEvents btnImpactWeekly As System.Windows.Forms.Button
    Friend WithEvents lblNoMoreEvents As System.Windows.Forms.Label
    Friend WithEvents RadioButtonTomorrowsEvents As System.Windows.Forms.RadioButton
    Friend WithEvents lblCopyright As System.Windows.Forms.Label
    Friend WithEvents picBoxExit As System.Windows.Forms.PictureBox
    Friend WithEvents btnFXNewsSites As System.Windows.Forms.PictureBox
    Friend WithEvents picBoxSmallExit As System.Windows.Forms.PictureBox
    Friend WithEvents picBoxSmallMinimise As System.Windows.Forms.PictureBox
    Friend WithEvents picBoxTopBorder As System.Windows.Forms.PictureBox
    Friend WithEvents picBoxBottomBorder As System.Windows.Forms.PictureBox
    Friend WithEvents picBoxRightBorder As System.Windows.Forms.PictureBox
    Friend WithEvents picBoxLeftBorder As System.Windows.Forms.PictureBox
    Friend WithEvents picBoxCollapse As System.Windows.Forms.PictureBox
    Friend WithEvents picBoxTopBar As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBoxCandleAlarm As System.Windows.Forms.GroupBox
    Friend WithEvents rdbtn15m As System.Windows.Forms.RadioButton
    Friend WithEvents picBoxAppLogo As System.Windows.Forms.PictureBox
    Friend WithEvents picBoxBanner As System.Windows.Forms.PictureBox
    Friend WithEvents rdbtn60m As System.Windows.Forms.RadioButton
    Friend WithEvents rdbtn30m As System.Windows.Forms.RadioButton
    Friend WithEvents chkBoxCandleAlarm As System.Windows.Forms.CheckBox
    Friend WithEvents timerBanner As System.Windows.Forms.Timer
    Friend WithEvents rdbtn01min As System.Windows.Forms.RadioButton
    Friend WithEvents textboxAlarmInput As System.Windows.Forms.TextBox
    Friend WithEvents rdbtn30min As System.Windows.Forms.RadioButton
    Friend WithEvents rdbtn15min As System.Windows.Forms.RadioButton
    Friend WithEvents rdbtn05min As System.Windows.Forms.RadioButton
    Friend WithEvents rdbtn02min As System.Windows.Forms.RadioButton
    Friend WithEvents groupBoxAlarmRadioBtns As System.Windows.Forms.GroupBox
    Friend WithEvents rdbtnOther As System.Windows.Forms.RadioButton
    Friend WithEvents picBoxSmallSettings As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The field name says list box, but the declared type is ComboBox, so only ComboBox members
    ''' are available through it.
    ''' </summary>
    Friend WithEvents listBoxCurrencyFilter As System.Windows.Forms.ComboBox
    Friend WithEvents picBoxDeleteEvent As System.Windows.Forms.PictureBox
    Friend WithEvents picBoxRefreshEvents As System.Windows.Forms.PictureBox
    Friend WithEvents picBoxSmallSoundSettings As System.Windows.Forms.PictureBox
    Friend WithEvents WebBrowserE As System.Windows.Forms.WebBrowser
    Friend WithEvents panelCurrencyFilter As System.Windows.Forms.Panel
    Friend WithEvents chkboxCAD As System.Windows.Forms.CheckBox
    Friend WithEvents chkboxAUD As System.Windows.Forms.CheckBox
    Friend WithEvents chkboxEUR As System.Windows.Forms.CheckBox
    Friend WithEvents chkboxCNY As System.Windows.Forms.CheckBox
    Friend WithEvents chkboxCHF As System.Windows.Forms.CheckBox
    Friend WithEvents chkboxALL As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents chkboxUSD As System.Windows.Forms.CheckBox
    Friend WithEvents chkboxJPY As System.Windows.Forms.CheckBox
    Friend WithEvents chkboxNZD As System.Windows.Forms.CheckBox
    Friend WithEvents chkboxGBP As System.Windows.Forms.CheckBox
    Friend WithEvents picBoxFilterCurrencies As System.Windows.Forms.PictureBox
    Friend WithEvents chkboxMEDIUM As System.Windows.Forms.CheckBox
    Friend WithEvents chkboxHIGH As System.Windows.Forms.CheckBox
    Friend WithEvents chkboxLOW As System.Windows.Forms.CheckBox
    Friend WithEvents chkboxOTHER As System.Windows.Forms.CheckBox
    Friend WithEvents chkboxALLIMPACTS As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox

    Friend WithEvents lblCloseFilter As System.Windows.Forms.Label
    Friend WithEvents btnFilterApply As System.Windows.Forms.Button
    Friend WithEvents picBoxSmallWidget As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Unlike the other controls, this slider's type comes from the XComponent.SliderBar namespace
    ''' rather than System.Windows.Forms.
    ''' </summary>
    Friend WithEvents scrollBarAlarmTime As XComponent.SliderBar.MACTrackBar
    Friend WithEvents lblMacBarMin As System.Windows.Forms.Label
    Friend WithEvents lblUserAlarmTime As System.Windows.Forms.Label
    Friend WithEvents picBoxSydney As System.Windows.Forms.PictureBox
    Friend WithEvents picBoxTokyo As System.Windows.Forms.PictureBox
    Friend WithEvents picBoxNewYork As System.Windows.Forms.PictureBox
    Friend WithEvents picBoxLondon As System.Windows.Forms.PictureBox
    Friend WithEvents picBoxSessionTime As System.Windows.Forms.PictureBox
    Friend WithEvents picBoxSmallEmail As System.Windows.Forms.PictureBox
    Friend WithEvents timerSessionIndy As System.Windows.Forms.Timer

    Private _eventFeed As DataStore
    Private _soundSettings As SoundSettings
    Private _filterSettings As FilterSettings
    Private _alertMailer As AlertMailer
    Private _soundAlertScheduler As SoundAlertScheduler
    ''' <summary>
    ''' Like every Integer field, this starts at 0 until code assigns it.
    ''' </summary>
    Private _alarmThresholdMinutes As Integer

    ''' <summary>
    ''' Boolean fields start as False, so the form counts as not ready and no countdown as running
    ''' until code sets these flags.
    ''' </summary>
    Private _formReady As Boolean
    Private _isCountdownRunning As Boolean
    Private _sameTimeEventCount As Integer
    ''' <summary>
    ''' Date fields start at Date.MinValue, midnight on 1 January of year 1, until they are first
    ''' assigned.
    ''' </summary>
    Private _lastCandleClose As Date

    ''' <summary>
    ''' These arrays are declared without a size, so they stay Nothing until they are assigned;
    ''' indexing or looping over them before that throws a NullReferenceException. Because they are
    ''' Public, code outside the form can replace them.
    ''' </summary>
    Public m_currencyCheckBoxArray() As System.Windows.Forms.CheckBox
    Public m_impactCheckBoxArray() As System.Windows.Forms.CheckBox

    Private _isDragging As Boolean
    ''' <summary>
    ''' Point is a structure, so this offset starts at (0, 0), and assigning it always copies the X
    ''' and Y values rather than sharing a reference.
    ''' </summary>
    Private _dragOffset As Point
    Private _newsLoader As NewsLoader

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally ensures the base class still releases its resources even if disposing the
        ' component container throws.
        Try
            ' When disposing is False the call comes from the finalizer, and managed objects must
            ' not be touched then, so only the base call runs. AndAlso short-circuits, so the
            ' container is never dereferenced when it is Nothing.
            If disposing AndAlso _components IsNot Nothing Then
                _components.Dispose()
            End If
        Finally
            ' The base Form disposal releases the window handle and disposes the child controls,
            ' which is why the fields above are not disposed one by one here.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
