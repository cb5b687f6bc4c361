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
End Class
