''' <summary>
''' Keeps the user's currency and impact filters as two sorted lists of key to checked flag, read
''' from the text in My.Settings.CurrencySetting and My.Settings.ImpactSetting. DataStore reads the
''' checked keys through GetSelectedCurrencies and GetSelectedImpacts. The check methods change a
''' list, set the matching check boxes on MainClass by position, and rebuild the setting text in
''' currencyString or impactString. Nothing reaches My.Settings until RestoreSettings copies that
''' text back. SaveState and LoadSavedState keep a snapshot of both lists.
''' </summary>
Public NotInheritable Class FilterSettings
    ' Variables
    Private currencyList As New SortedList()
    Private impactList As New SortedList()
    ''' <summary>
    ''' Snapshots taken by SaveState. Until the first SaveState they are empty, so LoadSavedState
    ''' would clear both filters.
    ''' </summary>
    Private savedCurrencyList As New SortedList()
    Private savedImpactList As New SortedList()
    ''' <summary>
    ''' The setting text built from the lists. It is written to My.Settings only by RestoreSettings.
    ''' </summary>
    Private currencyString As String
    Private impactString As String

    ' Description:	<p>Constructor, reads the currency and impact filters from the settings.</p>
    Public Sub New()
        ' An empty setting is replaced with a default before parsing, so ParseSettings always gets
        ' some text. BuildCurrencySetting falls back to the same default when the list is empty.
        Dim isEmpty As Boolean = My.Settings.CurrencySetting = String.Empty
        If isEmpty Then My.Settings.CurrencySetting = StringTable.GetString(1812498154)
        isEmpty = My.Settings.ImpactSetting = String.Empty
        If isEmpty Then My.Settings.ImpactSetting = StringTable.GetString(1812498109)
        ' Parsing must run after the defaults are stored and before the strings are captured. That
        ' way currencyString and impactString start equal to what was parsed.
        ParseSettings()
        currencyString = My.Settings.CurrencySetting
        impactString = My.Settings.ImpactSetting
    End Sub

    Public Function GetSelectedCurrencies() As ArrayList
        Return GetCheckedKeys(currencyList)
    End Function

    Public Function GetSelectedImpacts() As ArrayList
        Return GetCheckedKeys(impactList)
    End Function

    ' Description:	<p>Returns the keys of the list whose value is checked.</p>
    Private Function GetCheckedKeys(ByVal list As SortedList) As ArrayList
        Dim checkedKeys As ArrayList
        Dim index As Integer
        Dim key As String
        Dim value As String
        Try
            ' The Boolean values go through CStr and CBool as "True" or "False". Keys come back in
            ' the list's sorted order.
            checkedKeys = New ArrayList()
            For index = 0 To list.Count - 1
                key = CStr(list.GetKey(index))
                value = CStr(list.GetByIndex(index))
                If CBool(value) Then checkedKeys.Add(key)
            Next
            Return checkedKeys
        Catch ex As Exception
            ' On failure the result is Nothing. DataStore.IsSelected treats Nothing, like an empty
            ' list, as no filter at all.
            Return Nothing
        End Try
    End Function

    ' Description:	<p>Fills the currency and impact lists from the settings.</p>
    Private Sub ParseSettings()
        Dim currencyItems() As String
        Dim impactItems() As String
        Dim currencyChecked As Boolean
        Dim currencyIndex As Integer
        Dim impactChecked As Boolean
        Dim impactIndex As Integer
        Try
            ' Each currency item is its key in the first three characters, followed by its flag. A
            ' flag equal to StringTable.GetString(1812498013) means checked, and any other flag
            ' means unchecked.
            currencyItems = My.Settings.CurrencySetting.Split(","c)
            For currencyIndex = 0 To currencyItems.Length - 1
                currencyChecked = True
                ' An item shorter than three characters makes Substring throw. A key that appears
                ' twice makes SortedList.Add throw. Either one stops parsing at the catch below,
                ' so the impact list stays empty too.
                If currencyItems(currencyIndex).Substring(3) = StringTable.GetString(1812498013) Then
                    currencyList.Add(currencyItems(currencyIndex).Substring(0, 3), currencyChecked)
                Else
                    currencyChecked = False
                    currencyList.Add(currencyItems(currencyIndex).Substring(0, 3), currencyChecked)
                End If
            Next

            ' Impact items put the flag first: one flag character, then the key. For an item of
            ' four characters, the key is the last three.
            impactItems = My.Settings.ImpactSetting.Split(","c)
            For impactIndex = 0 To impactItems.Length - 1
                impactChecked = True
                If impactItems(impactIndex).Substring(0, 1) = StringTable.GetString(1812498013) Then
                    impactList.Add(impactItems(impactIndex).Substring(1), impactChecked)
                Else
                    impactChecked = False
                    impactList.Add(impactItems(impactIndex).Substring(1), impactChecked)
                End If
            Next
        Catch ex As Exception
            ' One message covers any failure. The lists keep whatever was added before the error.
            MsgBox(StringTable.GetString(1812498005) & ex.Message)
        End Try
    End Sub

#Region "Currency Methods"
    Public Sub CheckAllCurrencies()
        Dim index As Integer
        Try
            For index = 0 To currencyList.Count - 1
                currencyList.SetByIndex(index, True)
                ' This assumes m_currencyCheckBoxArray has at least as many boxes as the list, in
                ' the same sorted order. A shorter array throws here, after the earlier entries
                ' were already changed.
                My.Forms.MainClass.m_currencyCheckBoxArray(index).Checked = True
            Next
            ' The summary check box is not updated here, unlike in SetCurrencyChecked.
            BuildCurrencySetting()
        Catch ex As Exception
            MsgBox(StringTable.GetString(1812497946) & ex.Message)
        End Try
    End Sub

    Public Sub UncheckAllCurrencies()
        Dim index As Integer
        Try
            For index = 0 To currencyList.Count - 1
                currencyList.SetByIndex(index, False)
                My.Forms.MainClass.m_currencyCheckBoxArray(index).Checked = False
            Next
            BuildCurrencySetting()
        Catch ex As Exception
            MsgBox(StringTable.GetString(1812497952) & ex.Message)
        End Try
    End Sub

    Public Sub SetCurrencyChecked(ByVal currency As String, ByVal isChecked As Boolean)
        Dim index As Integer
        Dim currencyKey As String
        Try
            For index = 0 To currencyList.Count - 1
                ' Only the stored key is upper-cased, so the caller must pass the currency in
                ' upper case. A name that matches no key changes nothing, but the summary box and
                ' setting text are still refreshed.
                currencyKey = UCase(currencyList.GetKey(index))
                If currencyKey = currency Then
                    currencyList.SetByIndex(index, isChecked)
                    Exit For
                End If
            Next
            UpdateCurrencySummaryCheck()
            BuildCurrencySetting()
        Catch ex As Exception
            MsgBox(StringTable.GetString(1812498404) & ex.Message)
        End Try
    End Sub

    ' Description:	<p>Checks the summary box only when every currency is checked.</p>
    Private Sub UpdateCurrencySummaryCheck()
        Dim hasUnchecked As Boolean
        Dim index As Integer
        Dim isChecked As Boolean
        Try
            hasUnchecked = False
            For index = 0 To currencyList.Count - 1
                isChecked = CBool(currencyList.GetByIndex(index))
                If Not isChecked Then
                    hasUnchecked = True
                    Exit For
                End If
            Next
            ' With an empty list nothing is unchecked, so the summary box ends up checked.
            If hasUnchecked Then
                My.Forms.MainClass.CurrencySummaryCheck.Checked = False
            Else
                My.Forms.MainClass.CurrencySummaryCheck.Checked = True
            End If
        Catch ex As Exception
            MsgBox(StringTable.GetString(1812498349) & ex.Message)
        End Try
    End Sub

    ' Description:	<p>Builds the currency setting text from the currency list.</p>
    Private Sub BuildCurrencySetting()
        Dim setting As String
        Dim index As Integer
        Dim flag As String
        Dim key As String
        Dim isChecked As Boolean
        Try
            setting = String.Empty
            For index = 0 To currencyList.Count - 1
                key = CStr(currencyList.GetKey(index))
                isChecked = CBool(currencyList.GetByIndex(index))
                flag = String.Empty
                If isChecked Then
                    flag = StringTable.GetString(1812498013)
                Else
                    flag = StringTable.GetString(1812498280)
                End If
                ' This is the reverse of ParseSettings' layout: key, flag, then the separator
                ' string. Parsing the text again gives back the same list.
                setting = setting & key & flag & StringTable.GetString(1812498272)
            Next
            ' Dropping the final character removes the end of the trailing separator.
            If setting <> String.Empty Then setting = setting.Substring(0, setting.Length - 1)
            ' An empty list falls back to the constructor's default text. Because of this,
            ' RestoreSettings never writes an empty setting.
            If setting = String.Empty Then
                currencyString = StringTable.GetString(1812498154)
            Else
                currencyString = setting
            End If
        Catch ex As Exception
            MsgBox(StringTable.GetString(1812498200) & ex.Message)
        End Try
    End Sub

    Public Sub RefreshCurrencyCheckBoxes()
        Dim index As Integer
        Dim isChecked As Boolean
        Try
            ' This pushes the list state onto the check boxes by position, then recomputes the
            ' summary box.
            For index = 0 To currencyList.Count - 1
                isChecked = CBool(currencyList.GetByIndex(index))
                If isChecked Then
                    My.Forms.MainClass.m_currencyCheckBoxArray(index).Checked = True
                Else
                    My.Forms.MainClass.m_currencyCheckBoxArray(index).Checked = False
                End If
            Next
            UpdateCurrencySummaryCheck()
        Catch ex As Exception
            MsgBox(StringTable.GetString(1812498211) & ex.Message)
        End Try
    End Sub
#End Region

#Region "Impact Methods"
    Public Sub CheckAllImpacts()
        Dim index As Integer
        Try
            For index = 0 To impactList.Count - 1
                impactList.SetByIndex(index, True)
                ' The same position rule as the currency boxes applies to m_impactCheckBoxArray.
                My.Forms.MainClass.m_impactCheckBoxArray(index).Checked = True
            Next
            BuildImpactSetting()
        Catch ex As Exception
            MsgBox(StringTable.GetString(1812497647) & ex.Message)
        End Try
    End Sub

    Public Sub UncheckAllImpacts()
        Dim index As Integer
        Try
            For index = 0 To impactList.Count - 1
                impactList.SetByIndex(index, False)
                My.Forms.MainClass.m_impactCheckBoxArray(index).Checked = False
            Next
            BuildImpactSetting()
        Catch ex As Exception
            MsgBox(StringTable.GetString(1812497586) & ex.Message)
        End Try
    End Sub

    Public Sub SetImpactChecked(ByVal impact As String, ByVal isChecked As Boolean)
        Dim index As Integer
        Dim impactKey As String
        Try
            For index = 0 To impactList.Count - 1
                ' The impact argument must be in upper case to match a key.
                impactKey = UCase(impactList.GetKey(index))
                If impactKey = impact Then
                    impactList.SetByIndex(index, isChecked)
                    Exit For
                End If
            Next
            UpdateImpactSummaryCheck()
            BuildImpactSetting()
        Catch ex As Exception
            MsgBox(StringTable.GetString(1812497479) & ex.Message)
        End Try
    End Sub

    ' Description:	<p>Checks the summary box only when every impact is checked.</p>
    Private Sub UpdateImpactSummaryCheck()
        Dim hasUnchecked As Boolean
        Dim index As Integer
        Dim isChecked As Boolean
        Try
            hasUnchecked = False
            For index = 0 To impactList.Count - 1
                isChecked = CBool(impactList.GetByIndex(index))
                If Not isChecked Then
                    hasUnchecked = True
                    Exit For
                End If
            Next
            If hasUnchecked Then
                My.Forms.MainClass.ImpactSummaryCheck.Checked = False
            Else
                My.Forms.MainClass.ImpactSummaryCheck.Checked = True
            End If
        Catch ex As Exception
            MsgBox(StringTable.GetString(1812497422) & ex.Message)
        End Try
    End Sub

    ' Description:	<p>Builds the impact setting text from the impact list.</p>
    Private Sub BuildImpactSetting()
        Dim setting As String
        Dim index As Integer
        Dim flag As String
        Dim key As String
        Dim isChecked As Boolean
        Try
            setting = String.Empty
            For index = 0 To impactList.Count - 1
                key = CStr(impactList.GetKey(index))
                isChecked = CBool(impactList.GetByIndex(index))
                flag = String.Empty
                If isChecked Then
                    flag = StringTable.GetString(1812498013)
                Else
                    flag = StringTable.GetString(1812498280)
                End If
                ' Impact entries put the flag before the key, matching how ParseSettings reads the
                ' first character as the flag.
                setting = setting & flag & key & StringTable.GetString(1812498272)
            Next
            If setting <> String.Empty Then setting = setting.Substring(0, setting.Length - 1)
            If setting = String.Empty Then
                impactString = StringTable.GetString(1812498109)
            Else
                impactString = setting
            End If
        Catch ex As Exception
            MsgBox(StringTable.GetString(1812497877) & ex.Message)
        End Try
    End Sub

    Public Sub RefreshImpactCheckBoxes()
        Dim index As Integer
        Dim isChecked As Boolean
        Try
            For index = 0 To impactList.Count - 1
                isChecked = CBool(impactList.GetByIndex(index))
                If isChecked Then
                    My.Forms.MainClass.m_impactCheckBoxArray(index).Checked = True
                Else
                    My.Forms.MainClass.m_impactCheckBoxArray(index).Checked = False
                End If
            Next
            UpdateImpactSummaryCheck()
        Catch ex As Exception
            MsgBox(StringTable.GetString(1812497822) & ex.Message)
        End Try
    End Sub
#End Region

#Region "State Methods"
    Public Sub RestoreSettings()
        Try
            ' This only assigns the values in memory. Whether they persist depends on when
            ' My.Settings is saved.
            My.Settings.CurrencySetting = currencyString
            My.Settings.ImpactSetting = impactString
        Catch ex As Exception
            MsgBox(StringTable.GetString(1812497752) & ex.Message)
        End Try
    End Sub

    Public Sub LoadSavedState()
        Try
            ' Clone copies the key-to-Boolean entries, so later SetByIndex calls on the working
            ' lists leave the snapshot as it was. Neither the check boxes nor the setting text are
            ' refreshed here.
            currencyList = CType(savedCurrencyList.Clone(), SortedList)
            impactList = CType(savedImpactList.Clone(), SortedList)
        Catch ex As Exception
            MsgBox(StringTable.GetString(1812497768) & ex.Message)
        End Try
    End Sub

    Public Sub SaveState()
        Try
            ' The snapshot is taken first, and then the check boxes are made to show the current
            ' lists.
            savedCurrencyList = CType(currencyList.Clone(), SortedList)
            savedImpactList = CType(impactList.Clone(), SortedList)
            RefreshCurrencyCheckBoxes()
            RefreshImpactCheckBoxes()
        Catch ex As Exception
            MsgBox(StringTable.GetString(1812497720) & ex.Message)
        End Try
    End Sub
#End Region
End Class
