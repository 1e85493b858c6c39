' Hosts the RxClientView1 viewer control in a form and turns each menu click into one call or
' property change on that control. The actions cover opening, closing, printing, zooming,
' rotating, flipping, paging, and showing panes and toolbars. On load the control is sized to fill
' the client area, and the raster-scale menu item matching the control's current setting is
' checked; the three raster-scale handlers then keep exactly one of those items checked. Many
' on/off features are integer flags on the control, and their handlers read the current value
' before writing the opposite one. The pen and layer handlers fill a ListView on a separate dialog
' from the control, show it modally, and write edits back only on OK; otherwise they restore the
' control's saved state, and both then redraw.
Option Strict Off
Option Explicit On

Friend Class RxClientViewSample
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Sizing and placement happen only in this handler, so the control covers the client area as
	''' it was at load time.
	''' </summary>
	Private Sub RxClientViewSample_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		RxClientView1.ISAPIURL = ""

		RxClientView1.TextFileUrl = "c:\programfiler\obnetix\rxsdk\RxClientView\RxClientView.txt" ' Debug
		RxClientView1.InstalledVersion = "RxHighX" ' Debug
		' Height and width are copied from ClientRectangle and the control is placed at 0,0, so it
		' covers the client area exactly.
		RxClientView1.Height = Me.ClientRectangle.Height
		RxClientView1.Width = Me.ClientRectangle.Width
		RxClientView1.Top = 0
		RxClientView1.Left = 0
		' Only these three scale types get a check mark. Any other value leaves every raster-scale
		' item unchecked until the user picks one.
		Select Case RxClientView1.RasterScaleType
			Case RXCLIENTVIEWLib.enumRasterScale.scNormal
				mnuRSNormal.Checked = True
			Case RXCLIENTVIEWLib.enumRasterScale.scPB
				mnuRSPB.Checked = True
			Case RXCLIENTVIEWLib.enumRasterScale.scScaleToGray
				mnuRSScaleToGray.Checked = True
		End Select
	End Sub
    Public Sub mnuAbout_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuAbout.Click
        RxClientView1.AboutDialog()
    End Sub
    Public Sub mnuBirdseye_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuBirdseye.Click
        ' BirdseyeEnable is treated as a 0/1 flag. Because of the ElseIf, a value other than 0 or
        ' 1 matches neither branch, and the click then changes nothing.
        If RxClientView1.BirdseyeEnable = 1 Then
            RxClientView1.BirdseyeEnable = 0
        ElseIf RxClientView1.BirdseyeEnable = 0 Then
            RxClientView1.BirdseyeEnable = 1
        End If
    End Sub
    Public Sub mnuBlocksListBar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuBlocksListBar.Click
        ' Every list-bar item passes a fixed 0 for its pane instead of reading and flipping the
        ' current state, so repeated clicks set the same value again.
        RxClientView1.set_ShowPane(RXCLIENTVIEWLib.enumPanes.scPanesBlocks, 0)
    End Sub
    Public Sub mnuClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuClose.Click
        RxClientView1.FileCloseActive()
    End Sub
    Public Sub mnuCntrlToolBar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuCntrlToolBar.Click
        ' Toolbar items use the indexed get_ShowCommandBar/set_ShowCommandBar pair, and the enum
        ' member chooses the bar. As with the other flags, only 0 and 1 are flipped.
        If RxClientView1.get_ShowCommandBar(RXCLIENTVIEWLib.enumCommandBars.scControlsBar) = 1 Then
            RxClientView1.set_ShowCommandBar(RXCLIENTVIEWLib.enumCommandBars.scControlsBar, 0)
        ElseIf RxClientView1.get_ShowCommandBar(RXCLIENTVIEWLib.enumCommandBars.scControlsBar) = 0 Then
            RxClientView1.set_ShowCommandBar(RXCLIENTVIEWLib.enumCommandBars.scControlsBar, 1)
        End If
    End Sub
    Public Sub mnuExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuExit.Click
        Me.Close()
    End Sub
    Public Sub mnuFileInformation_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFileInformation.Click
        RxClientView1.FileInfoDialog()
    End Sub
    Public Sub mnuFilterSettings_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFilterSettings.Click
        RxClientView1.FilterInfoDialog()
    End Sub
    Public Sub mnuFlipX_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFlipX.Click
        ' FlipX and FlipY are separate 0/1 flags, so applying both flips the view on each axis
        ' independently.
        If RxClientView1.FlipX = 1 Then
            RxClientView1.FlipX = 0
        ElseIf RxClientView1.FlipX = 0 Then
            RxClientView1.FlipX = 1
        End If
    End Sub
    Public Sub mnuFlipY_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFlipY.Click
        If RxClientView1.FlipY = 1 Then
            RxClientView1.FlipY = 0
        ElseIf RxClientView1.FlipY = 0 Then
            RxClientView1.FlipY = 1
        End If
    End Sub
    Public Sub mnuLayerListBar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuLayerListBar.Click
        RxClientView1.set_ShowPane(RXCLIENTVIEWLib.enumPanes.scPanesLayers, 0)
    End Sub
    Public Sub mnuLayoutListBar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuLayoutListBar.Click
        RxClientView1.set_ShowPane(RXCLIENTVIEWLib.enumPanes.scPanesLayout, 0)
    End Sub
    Public Sub mnuMagnifyer_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuMagnifyer.Click
        ' The magnifier uses the same read-then-flip pattern, and a value outside 0/1 is left as
        ' it is.
        If RxClientView1.MagnifierEnable = 1 Then
            RxClientView1.MagnifierEnable = 0
        ElseIf RxClientView1.MagnifierEnable = 0 Then
            RxClientView1.MagnifierEnable = 1
        End If
    End Sub
    Public Sub mnuMarkupListBar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuMarkupListBar.Click
        RxClientView1.set_ShowPane(RXCLIENTVIEWLib.enumPanes.scPanesMarkup, 0)
    End Sub
    Public Sub mnuMarkupPref_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuMarkupPref.Click
        RxClientView1.MarkupPreferences()
    End Sub
    Public Sub mnuMeasure_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuMeasure.Click
        ' Measure, Pan and ZoomWindow each change the control's mouse action with
        ' SetMouseActionType, always passing 0 for the two trailing arguments.
        RxClientView1.SetMouseActionType(RXCLIENTVIEWLib.enumMouseActions.scMeasure, 0, 0)
    End Sub
    Public Sub mnuMeasureToolbar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuMeasureToolbar.Click
        ' Same toggle as the controls bar, but for the measure bar.
        If RxClientView1.get_ShowCommandBar(RXCLIENTVIEWLib.enumCommandBars.scMeasureBar) = 1 Then
            RxClientView1.set_ShowCommandBar(RXCLIENTVIEWLib.enumCommandBars.scMeasureBar, 0)
        ElseIf RxClientView1.get_ShowCommandBar(RXCLIENTVIEWLib.enumCommandBars.scMeasureBar) = 0 Then
            RxClientView1.set_ShowCommandBar(RXCLIENTVIEWLib.enumCommandBars.scMeasureBar, 1)
        End If
    End Sub
    Public Sub mnuMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuMenu.Click
        ' The menu bar inside the control is toggled the same way.
        If RxClientView1.get_ShowCommandBar(RXCLIENTVIEWLib.enumCommandBars.scMenuBar) = 1 Then
            RxClientView1.set_ShowCommandBar(RXCLIENTVIEWLib.enumCommandBars.scMenuBar, 0)
        ElseIf RxClientView1.get_ShowCommandBar(RXCLIENTVIEWLib.enumCommandBars.scMenuBar) = 0 Then
            RxClientView1.set_ShowCommandBar(RXCLIENTVIEWLib.enumCommandBars.scMenuBar, 1)
        End If
    End Sub
    Public Sub mnuMrkUpToolbar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuMrkUpToolbar.Click
        If RxClientView1.get_ShowCommandBar(RXCLIENTVIEWLib.enumCommandBars.scMarkupBar) = 1 Then
            RxClientView1.set_ShowCommandBar(RXCLIENTVIEWLib.enumCommandBars.scMarkupBar, 0)
        ElseIf RxClientView1.get_ShowCommandBar(RXCLIENTVIEWLib.enumCommandBars.scMarkupBar) = 0 Then
            RxClientView1.set_ShowCommandBar(RXCLIENTVIEWLib.enumCommandBars.scMarkupBar, 1)
        End If
    End Sub
    Public Sub mnuOpen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuOpen.Click
        ' The filter accepts every file type, so no extension check is made before the name
        ' reaches the control.
        OpenFileDialog1.Filter = "All files (*.*)|*.*"
        ' Clearing FileName first stops the previous selection from being offered again as the
        ' default.
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.ShowDialog()
        ' The control receives whatever FileName holds once the dialog has closed.
        RxClientView1.Source = OpenFileDialog1.FileName
    End Sub
    Public Sub mnuOverlay_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuOverlay.Click
        RxClientView1.OverlayDialog()
    End Sub
    Public Sub mnuPageDwn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPageDwn.Click
        ' Advances only while ActivePage, counted from 0, is below the last page of the active
        ' layout. When the page count is -1, it advances with no upper bound check.
        If RxClientView1.ActivePage < RxClientView1.get_LayoutPages(RxClientView1.ActiveLayout) - 1 Or RxClientView1.get_LayoutPages(RxClientView1.ActiveLayout) = -1 Then
            ' For a layout with 5 pages (0 to 4), ActivePage 3 becomes 4, while 4 stays put
            ' because 4 < 5 - 1 is false. Or evaluates both sides, so get_LayoutPages is called
            ' twice on every click.
            RxClientView1.ActivePage = RxClientView1.ActivePage + 1
        End If
    End Sub
    Public Sub mnuPagesListBar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPagesListBar.Click
        RxClientView1.set_ShowPane(RXCLIENTVIEWLib.enumPanes.scPanesPages, 0)
    End Sub
    Public Sub mnuPageUp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPageUp.Click
        ' The lower bound is fixed at page 0, so clicking on the first page does nothing.
        If RxClientView1.ActivePage > 0 Then
            RxClientView1.ActivePage = RxClientView1.ActivePage - 1
        End If
    End Sub
    Public Sub mnuPan_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPan.Click
        RxClientView1.SetMouseActionType(RXCLIENTVIEWLib.enumMouseActions.scPan, 0, 0)
    End Sub
    Public Sub mnuPenTable_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPenTable.Click
        ' i is a Short and also serves as the pen index on the control. The same variable is
        ' reused for the write-back loop after the dialog closes.
        Dim i As Short
        Dim Pen As System.Windows.Forms.ListViewItem

        ' ListView.Clear removes both columns and items, so the four columns are re-added on every
        ' open and no rows are left over from an earlier run.
        PenDialog.PenView.Clear()

        PenDialog.PenView.Columns.Add("Number", 70, System.Windows.Forms.HorizontalAlignment.Left)
        PenDialog.PenView.Columns.Add("Style", 50, System.Windows.Forms.HorizontalAlignment.Left)
        PenDialog.PenView.Columns.Add("Width", 60, System.Windows.Forms.HorizontalAlignment.Left)
        PenDialog.PenView.Columns.Add("Color", 200, System.Windows.Forms.HorizontalAlignment.Left)


        ' These two settings are applied before any pen is read, so the listed values and the
        ' values written back on OK are handled under the same table settings.
        RxClientView1.PenTableScaled = 0
        RxClientView1.PenTableUnit = 1

        ' One row is built per pen at position i. With PenTablePens = 3, rows 0, 1 and 2 are
        ' built; with 0 pens no rows are built, and OK still enables the table.
        For i = 0 To RxClientView1.PenTablePens - 1

            ' The first column shows the control's pen number, but write-back later goes by row
            ' position i, not by this number.
            Pen = PenDialog.PenView.Items.Add(RxClientView1.get_PenNumber(i).ToString())
            ' A new ListViewItem already holds its own text as subitem 0, so a fresh row has Count
            ' 1 and the Insert branch runs. The same holds for the width and color checks below.
            If Pen.SubItems.Count > 1 Then
                ' Str puts a leading space before non-negative numbers, so style 2 is shown as "
                ' 2". The Int and Val calls in the write-back tolerate that space.
                Pen.SubItems.Item(1).Text = Str(RxClientView1.get_PenStyle(i))
            Else
                Pen.SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, Str(RxClientView1.get_PenStyle(i))))
            End If

            If Pen.SubItems.Count > 2 Then
                Pen.SubItems.Item(2).Text = Str(RxClientView1.get_PenWidth(i))
            Else
                Pen.SubItems.Insert(2, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, Str(RxClientView1.get_PenWidth(i))))
            End If

            If Pen.SubItems.Count > 3 Then
                ' The color column holds the OLE integer from ToOle, so it can be edited as plain
                ' text and parsed back with FromOle.
                Pen.SubItems.Item(3).Text = Str(System.Drawing.ColorTranslator.ToOle(RxClientView1.get_PenColor(i)))
            Else
                Pen.SubItems.Insert(3, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, Str(System.Drawing.ColorTranslator.ToOle(RxClientView1.get_PenColor(i)))))
            End If
        Next

        ' ShowDialog blocks until the dialog closes. Edits made in its ListView stay in the shared
        ' PenView and are read back below.
        PenDialog.ShowDialog()

        ' Only OK applies the edited table. Any other result disables the pen table and restores
        ' the control's own pens.
        If PenDialog.DialogResult = System.Windows.Forms.DialogResult.OK Then
            i = 0
            Do While i < PenDialog.PenView.Items.Count
                Pen = PenDialog.PenView.Items.Item(i)

                ' With Option Strict Off, Int converts the text through a Double and rounds down,
                ' so "2.7" becomes 2. Text that is not numeric raises an InvalidCastException
                ' here.
                RxClientView1.set_PenStyle(i, Int(Pen.SubItems(1).Text))

                ' Val reads the leading number and ignores whatever follows, so "0.5 mm" gives
                ' 0.5, and text with no leading number gives 0.
                RxClientView1.set_PenWidth(i, Val(Pen.SubItems(2).Text))

                ' The Color column holds an OLE color integer from ColorTranslator.ToOle, so
                ' FromOle turns it back into a Color. Pure red, for example, is stored as 255,
                ' because OLE packs colors blue-green-red.
                RxClientView1.set_PenColor(i, System.Drawing.ColorTranslator.FromOle(Int(Pen.SubItems(3).Text)))
                i = i + 1
            Loop
            ' The pen table is enabled only after every row has been written to the control.
            RxClientView1.PenTableEnable = 1
        Else
            RxClientView1.PenTableEnable = 0
            RxClientView1.PenTableRestore()
        End If
        ' Redraw runs after either branch, so the view reflects the applied or restored pens.
        RxClientView1.Redraw()
    End Sub
    Public Sub mnuPrint_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPrint.Click
        ' Printing goes to the control's default printer, not a printer the user chooses.
        RxClientView1.SelectPrinter(RxClientView1.DefaultPrinterName)

        ' A document wider than tall gets 297 by 210 mm paper (landscape A4); an equal or taller
        ' one gets 210 by 297.
        If RxClientView1.DocWidth > RxClientView1.DocHeight Then
            RxClientView1.SetPaperSizeMM(297, 210)
        Else
            RxClientView1.SetPaperSizeMM(210, 297)
        End If

        RxClientView1.PrintCenter = 1
        RxClientView1.PrintPortion = 2
        RxClientView1.PrintScaleType = 0

        ' Center, portion and scale settings are all assigned before PrintDocument is called, so
        ' they apply to this print.
        RxClientView1.PrintDocument()
        RxClientView1.SelectPrinter("")
    End Sub
    Public Sub mnuRotate0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuRotate0.Click
        ' Rotation is set to an absolute angle, not added to the current one, so choosing 90 twice
        ' leaves it at 90.
        RxClientView1.Rotation = 0
    End Sub
    Public Sub mnuRotate180_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuRotate180.Click
        RxClientView1.Rotation = 180
    End Sub
    Public Sub mnuRotate270_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuRotate270.Click
        RxClientView1.Rotation = 270
    End Sub
    Public Sub mnuRotate90_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuRotate90.Click
        RxClientView1.Rotation = 90
    End Sub
    Public Sub mnuRSNormal_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuRSNormal.Click
        ' The control is updated first, and then all three items are set explicitly, so exactly
        ' one raster-scale item stays checked.
        RxClientView1.RasterScaleType = RXCLIENTVIEWLib.enumRasterScale.scNormal
        mnuRSNormal.Checked = True
        mnuRSScaleToGray.Checked = False
        mnuRSPB.Checked = False
    End Sub
    Public Sub mnuRSPB_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuRSPB.Click
        ' Same pattern for scPB: only mnuRSPB stays checked.
        RxClientView1.RasterScaleType = RXCLIENTVIEWLib.enumRasterScale.scPB
        mnuRSNormal.Checked = False
        mnuRSScaleToGray.Checked = False
        mnuRSPB.Checked = True
    End Sub
    Public Sub mnuRSScaleToGray_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuRSScaleToGray.Click
        ' Same pattern for scScaleToGray.
        RxClientView1.RasterScaleType = RXCLIENTVIEWLib.enumRasterScale.scScaleToGray
        mnuRSNormal.Checked = False
        mnuRSScaleToGray.Checked = True
        mnuRSPB.Checked = False
    End Sub
    Public Sub mnuSaveAs_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSaveAs.Click
        RxClientView1.SaveAsDialog()
    End Sub
    Public Sub mnuStatusBar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuStatusBar.Click
        ' The status bar is another 0/1 flag that is flipped only from a known value.
        If RxClientView1.StatusBar = 1 Then
            RxClientView1.StatusBar = 0
        ElseIf RxClientView1.StatusBar = 0 Then
            RxClientView1.StatusBar = 1
        End If
    End Sub
    Public Sub mnuVectorLayers_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuVectorLayers.Click
        ' LayerState holds the 0/1 value written to each layer on OK.
        Dim i As Short
        Dim Layer As System.Windows.Forms.ListViewItem
        Dim LayerState As Short

        ' The layer view is rebuilt from scratch, just like the pen view.
        LayersDialog.LayerView.Clear()

        LayersDialog.LayerView.Columns.Add("Number", 50, System.Windows.Forms.HorizontalAlignment.Left)
        LayersDialog.LayerView.Columns.Add("Name", 100, System.Windows.Forms.HorizontalAlignment.Left)
        LayersDialog.LayerView.Columns.Add("Color", 70, System.Windows.Forms.HorizontalAlignment.Left)
        LayersDialog.LayerView.Columns.Add("State", 60, System.Windows.Forms.HorizontalAlignment.Left)

        ' One row is built per file layer. The Number column is Str(i), so layer 4 is shown as "
        ' 4".
        For i = 0 To RxClientView1.FileLayers - 1
            Layer = LayersDialog.LayerView.Items.Add(Str(i))
            If Layer.SubItems.Count > 1 Then
                Layer.SubItems.Item(1).Text = RxClientView1.get_FileLayerName(i)
            Else
                Layer.SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, RxClientView1.get_FileLayerName(i)))
            End If

            If Layer.SubItems.Count > 2 Then
                ' Layer colors use the same OLE integer format as the pen color column.
                Layer.SubItems.Item(2).Text = Str(System.Drawing.ColorTranslator.ToOle(RxClientView1.get_FileLayerColor(i)))
            Else
                Layer.SubItems.Insert(2, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, Str(System.Drawing.ColorTranslator.ToOle(RxClientView1.get_FileLayerColor(i)))))
            End If

            ' Only states 0 and 1 get a State column. A layer with another state gets no fourth
            ' subitem, so on OK it is written back as off.
            If RxClientView1.get_FileLayerState(i) = 0 Then
                If Layer.SubItems.Count > 3 Then
                    Layer.SubItems.Item(3).Text = "Off"
                Else
                    Layer.SubItems.Insert(3, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "Off"))
                End If
            ElseIf RxClientView1.get_FileLayerState(i) = 1 Then
                If Layer.SubItems.Count > 3 Then
                    Layer.SubItems.Item(3).Text = "On"
                Else
                    Layer.SubItems.Insert(3, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, "On"))
                End If
            End If
        Next

        LayersDialog.ShowDialog()

        ' On any result other than OK, FileLayerRestore puts the layers back and none of the
        ' dialog edits are applied.
        If LayersDialog.DialogResult = System.Windows.Forms.DialogResult.OK Then
            i = 0
            Do While i < LayersDialog.LayerView.Items.Count
                Layer = LayersDialog.LayerView.Items.Item(i)
                ' Any text other than exactly "On", or none, turns the layer off. Row i maps to
                ' layer i, because the Number column was built from Str(i).
                If Layer.SubItems.Count > 3 AndAlso Layer.SubItems.Item(3).Text = "On" Then
                    LayerState = 1
                Else
                    LayerState = 0
                End If
                ' Each row's state is written by position, in row order, one call per row.
                RxClientView1.set_FileLayerState(i, LayerState)
                i = i + 1
            Loop
        Else
            RxClientView1.FileLayerRestore()
        End If
        ' Redraw runs after either branch so the layer visibility on screen matches the control.
        RxClientView1.Redraw()
    End Sub
    Public Sub mnuZoom11_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuZoom11.Click
        ' The fixed zoom items pass one enumZoomType preset to Zoom.
        RxClientView1.Zoom(RXCLIENTVIEWLib.enumZoomType.scZoom1to1)
    End Sub
    Public Sub mnuZoomAll_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuZoomAll.Click
        RxClientView1.Zoom(RXCLIENTVIEWLib.enumZoomType.scZoomAll)
    End Sub
    Public Sub mnuZoomheight_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuZoomheight.Click
        RxClientView1.Zoom(RXCLIENTVIEWLib.enumZoomType.scZoomHeight)
    End Sub
    Public Sub mnuZoomin_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuZoomin.Click
        RxClientView1.Zoom(RXCLIENTVIEWLib.enumZoomType.scZoomIn)
    End Sub
    Public Sub mnuZoomout_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuZoomout.Click
        RxClientView1.Zoom(RXCLIENTVIEWLib.enumZoomType.scZoomOut)
    End Sub
    Public Sub mnuZoomWidth_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuZoomWidth.Click
        RxClientView1.Zoom(RXCLIENTVIEWLib.enumZoomType.scZoomWidth)
    End Sub
    Public Sub mnuZoomWindow_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuZoomWindow.Click
        ' Unlike the preset zooms, the window zoom does not call Zoom; it switches the mouse
        ' action, as Pan and Measure do.
        RxClientView1.SetMouseActionType(RXCLIENTVIEWLib.enumMouseActions.scZoomWindow, 0, 0)
    End Sub
End Class
