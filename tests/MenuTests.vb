Imports RXCLIENTVIEWLib

' One test a menu job, each through the form's own menu items.
Public Class MenuTests

    <Fact>
    Public Sub Load_FillsTheAreaUnderTheMenuAndChecksTheViewersRasterScaling()
        Dim form As New Global.RxClientViewSample.RxClientViewSample()
        form.RxClientView1.RasterScaleType = enumRasterScale.ENUM_RASTERSCALE_SCALE2GRAY
        form.Show()
        Assert.Equal(form.MainMenu1.Height, form.RxClientView1.Top)
        Assert.Equal(form.ClientRectangle.Height - form.MainMenu1.Height, form.RxClientView1.Height)
        Assert.Equal(form.ClientRectangle.Width, form.RxClientView1.Width)
        Assert.True(form.mnuRSScaleToGray.Checked)
        Assert.False(form.mnuRSNormal.Checked Or form.mnuRSPB.Checked)
        form.Close()
    End Sub

    <Fact>
    Public Sub OpenShowsThePickedFileAndCloseEndsIt()
        Dim form = StartForm()
        ' A 40 by 30 image gives DocWidth 40 once the Source setter has read it.
        Dim path = Drawing(40, 30)
        OpenFile(form, path)
        Assert.Equal(path, form.RxClientView1.Source)
        Assert.Equal(40, form.RxClientView1.DocWidth)
        form.mnuClose.PerformClick()
        ' FileLayers drops to 0 because FileLayerRestore adds layer "0" only while Source is set.
        Assert.Equal("", form.RxClientView1.Source)
        Assert.Equal(0, form.RxClientView1.FileLayers)
        form.Close()
    End Sub

    <Fact>
    Public Sub OpenCancelledLeavesNoDocument()
        Dim form = StartForm()
        ' A file is opened first, so the empty Source afterwards shows that a cancelled Open
        ' leaves no document, not only that none was ever open.
        OpenFile(form, Drawing(40, 30))
        Answer(Of Form)(Sub(dialog) Press(dialog, "Cancel"))
        form.mnuOpen.PerformClick()
        Assert.Equal("", form.RxClientView1.Source)
        form.Close()
    End Sub

    <Fact>
    Public Sub EachZoomItemZoomsItsOwnWay()
        Dim form = StartForm()
        OpenFile(form, Drawing(1000, 700))
        Dim view = form.RxClientView1
        ' Trace, taking a view 800 wide: width gives 800/1000 = 0.8 and zoom-in doubles it to 1.6
        ' = 800/500. Height then replaces the factor outright with Height/700, zoom-out halves it,
        ' zoom-all takes the smaller fit of the two, and 1:1 resets to 1.
        form.mnuZoomWidth.PerformClick()
        Assert.Equal(view.Width / 1000, Peek(view, "mZoomFactor"))
        form.mnuZoomin.PerformClick()
        Assert.Equal(view.Width / 500, Peek(view, "mZoomFactor"))
        form.mnuZoomheight.PerformClick()
        Assert.Equal(view.Height / 700, Peek(view, "mZoomFactor"))
        form.mnuZoomout.PerformClick()
        Assert.Equal(view.Height / 1400, Peek(view, "mZoomFactor"))
        form.mnuZoomAll.PerformClick()
        Assert.Equal(Math.Min(view.Width / 1000, view.Height / 700), Peek(view, "mZoomFactor"))
        form.mnuZoom11.PerformClick()
        Assert.Equal(1.0, Peek(view, "mZoomFactor"))
        form.Close()
    End Sub

    <Fact>
    Public Sub PanMeasureAndZoomWindowSetTheMouseTool()
        Dim form = StartForm()
        form.mnuMeasure.PerformClick()
        Assert.Equal(enumMouseActions.ACTION_MEASURE, Peek(form.RxClientView1, "mMouseAction"))
        form.mnuZoomWindow.PerformClick()
        Assert.Equal(enumMouseActions.ACTION_ZOOMWINDOW, Peek(form.RxClientView1, "mMouseAction"))
        form.mnuPan.PerformClick()
        Assert.Equal(enumMouseActions.ACTION_PAN, Peek(form.RxClientView1, "mMouseAction"))
        form.Close()
    End Sub

    <Fact>
    Public Sub FlipItemsEachToggleTheirOwnAxis()
        Dim form = StartForm()
        ' X is clicked twice and Y once, so X returns to 0 and Y ends at 1; each item touches only
        ' its own axis.
        form.mnuFlipX.PerformClick()
        form.mnuFlipY.PerformClick()
        form.mnuFlipX.PerformClick()
        Assert.Equal(0, form.RxClientView1.FlipX)
        Assert.Equal(1, form.RxClientView1.FlipY)
        form.Close()
    End Sub

    <Fact>
    Public Sub PageItemsStepThroughThePagesAndStopAtBothEnds()
        Dim form = StartForm()
        OpenFile(form, Drawing(20, 20, 3))
        For i = 1 To 3
            form.mnuPageDwn.PerformClick()
        Next
        Assert.Equal(2, form.RxClientView1.ActivePage)
        form.mnuPageUp.PerformClick()
        Assert.Equal(1, form.RxClientView1.ActivePage)
        form.mnuPageUp.PerformClick()
        form.mnuPageUp.PerformClick()
        Assert.Equal(0, form.RxClientView1.ActivePage)
        form.Close()
    End Sub

    <Fact>
    Public Sub RotateItemsSetAnAbsoluteAngle()
        Dim form = StartForm()
        form.mnuRotate90.PerformClick()
        ' Two clicks on 90 give 90 and not 180, so each item sets the angle and adds nothing.
        form.mnuRotate90.PerformClick()
        Assert.Equal(90, form.RxClientView1.Rotation)
        form.mnuRotate270.PerformClick()
        Assert.Equal(270, form.RxClientView1.Rotation)
        form.mnuRotate180.PerformClick()
        Assert.Equal(180, form.RxClientView1.Rotation)
        form.mnuRotate0.PerformClick()
        Assert.Equal(0, form.RxClientView1.Rotation)
        form.Close()
    End Sub

    <Fact>
    Public Sub BirdseyeMagnifierAndStatusBarToggleBetweenZeroAndOne()
        Dim form = StartForm()
        form.mnuBirdseye.PerformClick()
        form.mnuMagnifyer.PerformClick()
        form.mnuMagnifyer.PerformClick()
        form.mnuStatusBar.PerformClick()
        Assert.Equal(1, form.RxClientView1.BirdseyeEnable)
        Assert.Equal(0, form.RxClientView1.MagnifierEnable)
        Assert.Equal(0, form.RxClientView1.StatusBar)
        ' A value that is neither 0 nor 1 is left as it is.
        form.RxClientView1.BirdseyeEnable = 2
        form.mnuBirdseye.PerformClick()
        Assert.Equal(2, form.RxClientView1.BirdseyeEnable)
        form.Close()
    End Sub

    <Fact>
    Public Sub CommandBarItemsToggleAndPaneItemsHide()
        Dim form = StartForm()
        Dim view = form.RxClientView1
        form.mnuMenu.PerformClick()
        form.mnuCntrlToolBar.PerformClick()
        ' Command bars start shown, so one click hides a bar. The control bar, clicked twice, is
        ' shown again, which shows these items toggle.
        form.mnuCntrlToolBar.PerformClick()
        form.mnuMrkUpToolbar.PerformClick()
        form.mnuMeasureToolbar.PerformClick()
        Assert.Equal(0, view.ShowCommandBar(enumCommandBars.COMMANDBAR_MENU))
        Assert.Equal(1, view.ShowCommandBar(enumCommandBars.COMMANDBAR_CONTROL))
        Assert.Equal(0, view.ShowCommandBar(enumCommandBars.COMMANDBAR_MARKUP))
        Assert.Equal(0, view.ShowCommandBar(enumCommandBars.COMMANDBAR_MEASURE))
        form.mnuPagesListBar.PerformClick()
        form.mnuBlocksListBar.PerformClick()
        form.mnuLayerListBar.PerformClick()
        form.mnuLayoutListBar.PerformClick()
        form.mnuMarkupListBar.PerformClick()
        ' The markup pane item is clicked twice and its pane stays at 0, so pane items only hide;
        ' they do not toggle like the bar items.
        form.mnuMarkupListBar.PerformClick()
        For Each pane As enumPanes In [Enum].GetValues(GetType(enumPanes))
            Assert.Equal(0, view.ShowPane(pane))
        Next
        form.Close()
    End Sub

    <Fact>
    Public Sub RasterItemsSetTheScalingAndKeepOneCheck()
        Dim form = StartForm()
        form.mnuRSPB.PerformClick()
        Assert.Equal(enumRasterScale.ENUM_RASTERSCALE_PRESERVEBLACK, form.RxClientView1.RasterScaleType)
        Assert.Equal({False, False, True}, {form.mnuRSNormal.Checked, form.mnuRSScaleToGray.Checked, form.mnuRSPB.Checked})
        form.mnuRSScaleToGray.PerformClick()
        Assert.Equal(enumRasterScale.ENUM_RASTERSCALE_SCALE2GRAY, form.RxClientView1.RasterScaleType)
        Assert.Equal({False, True, False}, {form.mnuRSNormal.Checked, form.mnuRSScaleToGray.Checked, form.mnuRSPB.Checked})
        form.mnuRSNormal.PerformClick()
        Assert.Equal(enumRasterScale.ENUM_RASTERSCALE_NORMAL, form.RxClientView1.RasterScaleType)
        Assert.Equal({True, False, False}, {form.mnuRSNormal.Checked, form.mnuRSScaleToGray.Checked, form.mnuRSPB.Checked})
        form.Close()
    End Sub

    <Fact>
    Public Sub PrintChoosesLandscapeForAWideDrawingAndPortraitOtherwise()
        Dim form = StartForm()
        OpenFile(form, Drawing(1000, 700))
        form.mnuPrint.PerformClick()
        ' 1000 by 700 is wider than tall, so the paper is set as landscape, 297 by 210 mm. The
        ' paper size and printer are read with Peek because the form only writes them.
        Assert.Equal({297, 210}, {Peek(form.RxClientView1, "mPaperWidthMM"), Peek(form.RxClientView1, "mPaperHeightMM")})
        Assert.Equal("", Peek(form.RxClientView1, "mPrinter"))
        Assert.Equal({1, 2, 0}, {form.RxClientView1.PrintCenter, form.RxClientView1.PrintPortion, form.RxClientView1.PrintScaleType})
        ' Opening the second file replaces the first. At 700 by 700 the drawing is not wider than
        ' tall, so a square gets portrait paper, 210 by 297.
        OpenFile(form, Drawing(700, 700))
        form.mnuPrint.PerformClick()
        Assert.Equal({210, 297}, {Peek(form.RxClientView1, "mPaperWidthMM"), Peek(form.RxClientView1, "mPaperHeightMM")})
        form.Close()
    End Sub

    <Fact>
    Public Sub ViewerDialogItemsRun()
        Dim form = StartForm()
        For Each item In {form.mnuAbout, form.mnuFileInformation, form.mnuFilterSettings, form.mnuMarkupPref, form.mnuOverlay, form.mnuSaveAs}
            item.PerformClick()
        Next
        form.Close()
    End Sub

    <Fact>
    Public Sub ExitClosesTheMainWindow()
        Dim form = StartForm()
        form.mnuExit.PerformClick()
        ' Close is not called here, because the Exit item has already closed the form.
        Assert.False(form.Visible)
    End Sub

End Class
