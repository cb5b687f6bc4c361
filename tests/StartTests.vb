''' <summary>
''' The main window: start, drag, minimize, exit, the lower panel, the pictures that open forms,
''' the hover pictures and the filter panel.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub MainWindowOpensWithTheUpdateNotice()
        OnUi(Sub()
                 Dim main As MainClass = Start()
                 Assert.True(main.Visible)
                 ' The started window must be the default instance held by Forms, not a second
                 ' copy.
                 Assert.True(Forms.MainClass Is main)
                 Assert.Contains(Application.OpenForms.Cast(Of Form)(), Function(form) TypeOf form Is UpdateForm AndAlso form.Visible)
             End Sub)
    End Sub

    <Fact>
    Public Sub DraggedWindowKeepsItsPlaceAtTheNextStart()
        OnUi(Sub()
                 Dim main As MainClass = Start()
                 Dim before As Point = main.Location
                 ' A press at (10,10) and a move to (25,17) with the left button move the window
                 ' by the 15,7 difference; the later move to (90,90) with no button held must not
                 ' move it.
                 Raise(main.TopBarPicture, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0))
                 Raise(main.TopBarPicture, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 25, 17, 0))
                 Raise(main.TopBarPicture, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 25, 17, 0))
                 Raise(main.TopBarPicture, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 90, 90, 0))
                 Dim moved As New Point(before.X + 15, before.Y + 7)
                 Assert.Equal(moved, main.Location)

                 ' Exit disposes the window and, as the checks after Reload show, stores its
                 ' location for the next launch.
                 Click(main.ExitPicture)
                 Assert.True(main.IsDisposed)
                 Settings.Reload()
                 Assert.Equal(moved, Settings.FormLocationSetting)
                 Assert.Equal(moved, Launch().Location)
             End Sub)
    End Sub

    <Fact>
    Public Sub SavePictureSavesTheSettingsAndCloses()
        OnUi(Sub()
                 Dim main As MainClass = Start()
                 Settings.VolumeSetting = 7
                 ' The volume is set only in memory; after Reload it reads 7 only if the picture
                 ' saved the settings before closing.
                 Click(main.SavePicture)
                 Assert.True(main.IsDisposed)
                 Settings.Reload()
                 Assert.Equal(7, Settings.VolumeSetting)
             End Sub)
    End Sub

    <Fact>
    Public Sub MinimizePictureMinimizes()
        ' The state is waited for because it may change only after the click returns.
        StartUnderWindowManager(Sub(main)
                                    Click(main.MinimizePicture)
                                    Assert.True(WaitFor(Function() main.WindowState = FormWindowState.Minimized))
                                End Sub)
    End Sub

    <Fact>
    Public Sub ToggleBarHidesAndShowsTheLowerPanel()
        OnUi(Sub()
                 Dim main As MainClass = Start()
                 Dim started As Size = main.Size
                 ' Hiding the lower panel takes 232 pixels off the height, from 668 to 436, and
                 ' showing it again restores the starting size.
                 Click(main.SeparatorPicture)
                 Assert.False(main.LevelsGroupBox.Visible)
                 Assert.Equal(New Size(864, 436), main.Size)
                 Click(main.SeparatorPicture)
                 Assert.True(main.LevelsGroupBox.Visible)
                 Assert.Equal(New Size(864, 668), main.Size)
                 Assert.Equal(started, main.Size)
             End Sub)
    End Sub

    <Fact>
    Public Sub PicturesOpenTheirForms()
        OnUi(Sub()
                 Dim main As MainClass = Start()
                 Click(main.SoundPicture)
                 Assert.Contains(Application.OpenForms.Cast(Of Form)(), Function(form) TypeOf form Is SoundSettings AndAlso form.Visible)
                 ' This picture must leave the default SoundSettings instance visible.
                 Click(main.AlarmSettingsPicture)
                 Assert.True(Forms.SoundSettings.Visible)
                 Click(main.TitlePicture)
                 Assert.True(Forms.UpdateForm.Visible)
                 ' The settings form stops in its constructor on the hidden time zone offsets.
                 Assert.Throws(Of InvalidCastException)(Sub() Click(main.SettingsPicture))
                 Click(main.HomePicture)
                 Assert.True(Forms.FXNewsSites.Visible)
                 Assert.False(main.Visible)
             End Sub)
    End Sub

    <Fact>
    Public Sub HoverPicturesSwapTheirImages()
        OnUi(Sub()
                 Dim main As MainClass = Start()
                 ' Each of the nine hover pictures is checked in turn.
                 For Each picture As PictureBox In {main.ExitPicture, main.MinimizePicture, main.SoundPicture, main.AlarmSettingsPicture, _
                                                    main.FilterPanelPicture, main.SettingsPicture, main.InfoPicture, main.HomePicture, main.DeleteEventPicture}
                     Dim resting As Image = picture.Image
                     Raise(picture, "OnMouseEnter")
                     Dim hovered As Image = picture.Image
                     Assert.NotNull(hovered)
                     Assert.NotSame(resting, hovered)
                     Raise(picture, "OnMouseLeave")
                     Assert.NotNull(picture.Image)
                     ' Leaving need not restore the first Image object, only one that differs from
                     ' the hover image.
                     Assert.NotSame(hovered, picture.Image)
                 Next
             End Sub)
    End Sub

    <Fact>
    Public Sub FilterPanelOpensAndCloses()
        OnUi(Sub()
                 Dim main As MainClass = Start()
                 ' The filter picture shows the chart panel, and the close label hides it again.
                 Click(main.FilterPanelPicture)
                 Assert.True(main.ChartPanel.Visible)
                 Click(main.FilterCloseLabel)
                 Assert.False(main.ChartPanel.Visible)
             End Sub)
    End Sub
End Class
