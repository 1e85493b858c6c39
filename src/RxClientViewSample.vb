' Gives each menu item its effect by calling a method or setting a property on the hosted viewing
' control RxClientView1. The Load handler sizes the control to fill the area under the menu strip
' and checks the raster-scaling item that matches the control's current setting. Most handlers
' make one call, set a fixed value, or flip a property between 0 and 1. The pen table and vector
' layer handlers copy the control's data into a ListView on PenDialog or LayersDialog and show it
' modally. On OK they write the rows back by index; on cancel they ask the control to restore, and
' both paths then redraw.
Option Strict Off
Option Explicit On

Friend Class RxClientViewSample

	''' <summary>
	''' Runs once when the form loads, before any menu handler can fire.
	''' </summary>
	Private Sub RxClientViewSample_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' this is the path for textfile with command usage
		RxClientView1.ISAPIURL = ""
		RxClientView1.TextFileUrl = "c:\programfiler\obnetix\rxsdk\RxClientView\RxClientView.txt"
		RxClientView1.InstalledVersion = "RxHighX"
		' Fills the client area under the menu strip; with the designer's 725x504 client size and
		' a 24-pixel menu, the control gets Top 24, Left 0, width 725 and height 480.
		RxClientView1.Height = Me.ClientRectangle.Height - MainMenu1.Height
		RxClientView1.Width = Me.ClientRectangle.Width
		RxClientView1.Top = MainMenu1.Height
		RxClientView1.Left = 0

        ' The three raster items start unchecked, so at most one gets checked here; a value
        ' outside these three cases leaves all of them unchecked. The raster click handlers below
        ' keep exactly one checked from then on.
        Select Case RxClientView1.RasterScaleType
            Case RXCLIENTVIEWLib.enumRasterScale.ENUM_RASTERSCALE_NORMAL
                mnuRSNormal.Checked = True
            Case RXCLIENTVIEWLib.enumRasterScale.ENUM_RASTERSCALE_PRESERVEBLACK
                mnuRSPB.Checked = True
            Case RXCLIENTVIEWLib.enumRasterScale.ENUM_RASTERSCALE_SCALE2GRAY
                mnuRSScaleToGray.Checked = True
        End Select

	End Sub
	Public Sub mnuAbout_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuAbout.Click
		RxClientView1.AboutDialog()
	End Sub
	''' <summary>
	''' Flips the bird's-eye window between 0 and 1; any other current value matches neither branch
	''' and is left unchanged.
	''' </summary>
	Public Sub mnuBirdseye_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuBirdseye.Click
		If RxClientView1.BirdseyeEnable = 1 Then
			RxClientView1.BirdseyeEnable = 0
		ElseIf RxClientView1.BirdseyeEnable = 0 Then 
			RxClientView1.BirdseyeEnable = 1
		End If
	End Sub
	''' <summary>
	''' Writes 0 for the blocks pane on every click, without reading the current value first as the
	''' command-bar items do. The pages, layers, layouts and markup list items behave the same way.
	''' </summary>
	Public Sub mnuBlocksListBar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuBlocksListBar.Click
        RxClientView1.ShowPane(RXCLIENTVIEWLib.enumPanes.PANE_BLOCKS) = 0
	End Sub
	Public Sub mnuClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuClose.Click
		RxClientView1.FileCloseActive()
	End Sub
	''' <summary>
	''' Reads the control-bar flag, up to twice, and writes the opposite of 1 or 0; any other value
	''' is left as it is. The menu, markup and measure toolbar handlers use the same pattern.
	''' </summary>
	Public Sub mnuCntrlToolBar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuCntrlToolBar.Click
		If RxClientView1.ShowCommandBar(RXCLIENTVIEWLib.enumCommandBars.COMMANDBAR_CONTROL) = 1 Then
            RxClientView1.ShowCommandBar(RXCLIENTVIEWLib.enumCommandBars.COMMANDBAR_CONTROL) = 0
        ElseIf RxClientView1.ShowCommandBar(RXCLIENTVIEWLib.enumCommandBars.COMMANDBAR_CONTROL) = 0 Then
            RxClientView1.ShowCommandBar(RXCLIENTVIEWLib.enumCommandBars.COMMANDBAR_CONTROL) = 1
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
	''' <summary>
	''' FlipX and FlipY are separate 0/1 flags, so both can be set at once; each click flips only
	''' its own axis.
	''' </summary>
	Public Sub mnuFlipX_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuFlipX.Click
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
        RxClientView1.ShowPane(RXCLIENTVIEWLib.enumPanes.PANE_LAYERS) = 0
	End Sub
	Public Sub mnuLayoutListBar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuLayoutListBar.Click
        RxClientView1.ShowPane(RXCLIENTVIEWLib.enumPanes.PANE_LAYOUTS) = 0
	End Sub
	''' <summary>
	''' Same 0/1 toggle as the bird's-eye item, applied to the magnifier.
	''' </summary>
	Public Sub mnuMagnifyer_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuMagnifyer.Click
		If RxClientView1.MagnifierEnable = 1 Then
			RxClientView1.MagnifierEnable = 0
		ElseIf RxClientView1.MagnifierEnable = 0 Then 
			RxClientView1.MagnifierEnable = 1
		End If
	End Sub
	Public Sub mnuMarkupListBar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuMarkupListBar.Click
        RxClientView1.ShowPane(RXCLIENTVIEWLib.enumPanes.PANE_MARKUP) = 0
	End Sub
	Public Sub mnuMarkupPref_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuMarkupPref.Click
		RxClientView1.MarkupPreferences()
	End Sub
    ''' <summary>
    ''' Only sets the mouse mode, so measuring happens on the user's next mouse action in the
    ''' control rather than here.
    ''' </summary>
    Public Sub mnuMeasure_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuMeasure.Click
        RxClientView1.SetMouseActionType(RXCLIENTVIEWLib.enumMouseActions.ACTION_MEASURE, 0, 0)
    End Sub
	Public Sub mnuMeasureToolbar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuMeasureToolbar.Click
		If RxClientView1.ShowCommandBar(RXCLIENTVIEWLib.enumCommandBars.COMMANDBAR_MEASURE) = 1 Then
            RxClientView1.ShowCommandBar(RXCLIENTVIEWLib.enumCommandBars.COMMANDBAR_MEASURE) = 0
        ElseIf RxClientView1.ShowCommandBar(RXCLIENTVIEWLib.enumCommandBars.COMMANDBAR_MEASURE) = 0 Then
            RxClientView1.ShowCommandBar(RXCLIENTVIEWLib.enumCommandBars.COMMANDBAR_MEASURE) = 1
		End If
	End Sub
	Public Sub mnuMenu_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuMenu.Click
		If RxClientView1.ShowCommandBar(RXCLIENTVIEWLib.enumCommandBars.COMMANDBAR_MENU) = 1 Then
            RxClientView1.ShowCommandBar(RXCLIENTVIEWLib.enumCommandBars.COMMANDBAR_MENU) = 0
        ElseIf RxClientView1.ShowCommandBar(RXCLIENTVIEWLib.enumCommandBars.COMMANDBAR_MENU) = 0 Then
            RxClientView1.ShowCommandBar(RXCLIENTVIEWLib.enumCommandBars.COMMANDBAR_MENU) = 1
		End If
	End Sub
	Public Sub mnuMrkUpToolbar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuMrkUpToolbar.Click
		If RxClientView1.ShowCommandBar(RXCLIENTVIEWLib.enumCommandBars.COMMANDBAR_MARKUP) = 1 Then
            RxClientView1.ShowCommandBar(RXCLIENTVIEWLib.enumCommandBars.COMMANDBAR_MARKUP) = 0
        ElseIf RxClientView1.ShowCommandBar(RXCLIENTVIEWLib.enumCommandBars.COMMANDBAR_MARKUP) = 0 Then
            RxClientView1.ShowCommandBar(RXCLIENTVIEWLib.enumCommandBars.COMMANDBAR_MARKUP) = 1
		End If
	End Sub
	''' <summary>
	''' Clearing FileName first stops an earlier pick, or the designer's "OpenFileDialog1" text,
	''' from showing as the default. The dialog's result is not checked, so Source gets whatever
	''' FileName holds once the dialog closes.
	''' </summary>
	Public Sub mnuOpen_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuOpen.Click
		OpenFileDialog1.Filter = "All files (*.*)|*.*"
		OpenFileDialog1.FileName = ""
		OpenFileDialog1.ShowDialog()
        RxClientView1.Source = OpenFileDialog1.FileName
	End Sub
	Public Sub mnuOverlay_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuOverlay.Click
		RxClientView1.OverlayDialog()
	End Sub
	Public Sub mnuPageDwn_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPageDwn.Click
		' Advances while ActivePage, counted from 0, is below the last page of the active layout. If
		' LayoutPages returns -1, the page always advances, with no upper limit checked here.
		If RxClientView1.ActivePage < RxClientView1.LayoutPages(RxClientView1.ActiveLayout) - 1 Or RxClientView1.LayoutPages(RxClientView1.ActiveLayout) = - 1 Then
			RxClientView1.ActivePage = RxClientView1.ActivePage + 1
		End If
	End Sub
	Public Sub mnuPagesListBar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPagesListBar.Click
        RxClientView1.ShowPane(RXCLIENTVIEWLib.enumPanes.PANE_PAGES) = 0
	End Sub
	Public Sub mnuPageUp_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPageUp.Click
		' Stops at page 0, so this handler never sets a negative ActivePage.
		If RxClientView1.ActivePage > 0 Then
			RxClientView1.ActivePage = RxClientView1.ActivePage - 1
		End If
	End Sub
	Public Sub mnuPan_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPan.Click
        RxClientView1.SetMouseActionType(RXCLIENTVIEWLib.enumMouseActions.ACTION_PAN, 0, 0)
	End Sub
	''' <summary>
	''' Loads the pen table into PenDialog for editing, then applies the edits or restores the
	''' table, and always redraws.
	''' </summary>
	Public Sub mnuPenTable_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPenTable.Click
        Dim Item As ListViewItem
		Dim i As Short
		' Make 4 columns
		PenDialog.PenView.Clear()
		PenDialog.PenView.Columns.Add("Number", 70, HorizontalAlignment.Left)
		PenDialog.PenView.Columns.Add("Style", 50, HorizontalAlignment.Left)
		PenDialog.PenView.Columns.Add("Width", 60, HorizontalAlignment.Left)
		PenDialog.PenView.Columns.Add("Color", 200, HorizontalAlignment.Left)
		' Fill list
		RxClientView1.PenTableScaled = 0 ' bActivated
		RxClientView1.PenTableUnit = 1
		' With zero pens the loop does not run and the list is empty. Because i is a Short, a pen
		' count above 32768 would overflow the loop bound.
		For i = 0 To RxClientView1.PenTablePens - 1
			Item = PenDialog.PenView.Items.Add(RxClientView1.PenNumber(i).ToString())
			' A new ListViewItem holds one subitem, its own text, so on a fresh row the Insert
			' branches run. The Count checks keep the column positions right either way.
			If Item.SubItems.Count > 1 Then
				Item.SubItems.Item(1).Text = Str(RxClientView1.PenStyle(i)) ' Style
			Else 
				Item.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, Str(RxClientView1.PenStyle(i))))
			End If
			If Item.SubItems.Count > 2 Then
				Item.SubItems.Item(2).Text = Str(RxClientView1.PenWidth(i)) ' Width
			Else 
				Item.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, Str(RxClientView1.PenWidth(i))))
			End If
			If Item.SubItems.Count > 3 Then
				' The color is listed as the OLE integer from ColorTranslator.ToOle. Str puts a
				' leading space before non-negative numbers, so 255 shows as " 255".
				Item.SubItems.Item(3).Text = Str(System.Drawing.ColorTranslator.ToOle(RxClientView1.PenColor(i))) ' Color
			Else 
				Item.SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, Str(System.Drawing.ColorTranslator.ToOle(RxClientView1.PenColor(i)))))
			End If
		Next 
		PenDialog.ShowDialog()
		' Row i is written back to pen i. This holds only while the rows stay in the order they
		' were added, one per pen.
		If PenDialog.DialogResult = System.Windows.Forms.DialogResult.OK Then
			For i = 0 To PenDialog.PenView.Items.Count - 1
				Item = PenDialog.PenView.Items.Item(i)
                ' Int and Val parse the displayed text back to numbers. Str(0.35) shows as " .35",
                ' and Val(" .35") returns 0.35, so a fractional width survives the round trip. Int
                ' drops any fraction from style and color, which goes back as the Color it stands for.
                RxClientView1.PenStyle(i) = Int(Item.SubItems.Item(1).Text)
                RxClientView1.PenWidth(i) = Val(Item.SubItems.Item(2).Text)
                RxClientView1.PenColor(i) = System.Drawing.ColorTranslator.FromOle(Int(Item.SubItems.Item(3).Text))
			Next 
			' OK turns the edited table on. Cancel turns it off and calls PenTableRestore. Redraw
			' runs after both paths so the view shows the result.
			RxClientView1.PenTableEnable = 1
		Else 
			RxClientView1.PenTableEnable = 0
			RxClientView1.PenTableRestore()
		End If
		RxClientView1.Redraw()
	End Sub
	Public Sub mnuPrint_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuPrint.Click
		RxClientView1.SelectPrinter(RxClientView1.DefaultPrinterName())
		' Chooses landscape A4 in millimetres when the document is wider than tall, otherwise
		' portrait. A 1000x700 document gets 297x210; a square one falls to 210x297.
		If RxClientView1.DocWidth > RxClientView1.DocHeight Then
			RxClientView1.SetPaperSizeMM(297, 210)
		Else
			RxClientView1.SetPaperSizeMM(210, 297)
		End If
		RxClientView1.PrintCenter = 1
		RxClientView1.PrintPortion = 2
		RxClientView1.PrintScaleType = 0
		RxClientView1.PrintDocument()
		' restore to orignal
		RxClientView1.SelectPrinter("")
	End Sub
	''' <summary>
	''' Each rotate item sets an absolute angle, so the angles do not add up: choosing 90 twice
	''' still leaves the rotation at 90.
	''' </summary>
	Public Sub mnuRotate0_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuRotate0.Click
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
	''' <summary>
	''' Each raster handler sets the control's property and then all three check marks, keeping the
	''' menu's single check in step with the value the Load handler read.
	''' </summary>
	Public Sub mnuRSNormal_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuRSNormal.Click
        RxClientView1.RasterScaleType = RXCLIENTVIEWLib.enumRasterScale.ENUM_RASTERSCALE_NORMAL
        mnuRSNormal.Checked = True
        mnuRSScaleToGray.Checked = False
        mnuRSPB.Checked = False
	End Sub
    Public Sub mnuRSPB_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuRSPB.Click
        RxClientView1.RasterScaleType = RXCLIENTVIEWLib.enumRasterScale.ENUM_RASTERSCALE_PRESERVEBLACK
        mnuRSNormal.Checked = False
        mnuRSScaleToGray.Checked = False
        mnuRSPB.Checked = True
    End Sub
	Public Sub mnuRSScaleToGray_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuRSScaleToGray.Click
        RxClientView1.RasterScaleType = RXCLIENTVIEWLib.enumRasterScale.ENUM_RASTERSCALE_SCALE2GRAY
        mnuRSNormal.Checked = False
        mnuRSScaleToGray.Checked = True
        mnuRSPB.Checked = False
	End Sub
	Public Sub mnuSaveAs_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuSaveAs.Click
		RxClientView1.SaveAsDialog()
	End Sub
	''' <summary>
	''' Same 0/1 toggle as the bird's-eye item, applied to the status bar.
	''' </summary>
	Public Sub mnuStatusBar_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuStatusBar.Click
		If RxClientView1.StatusBar = 1 Then
			RxClientView1.StatusBar = 0
		ElseIf RxClientView1.StatusBar = 0 Then 
			RxClientView1.StatusBar = 1
		End If
	End Sub
	''' <summary>
	''' Lists every file layer in LayersDialog and, on OK, sets each layer on or off from its State
	''' text. On cancel it calls FileLayerRestore instead, and always redraws.
	''' </summary>
	Public Sub mnuVectorLayers_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuVectorLayers.Click
        Dim Item As ListViewItem
        Dim LayerState As Short
		Dim i As Short
		' Make 4 columns
		LayersDialog.LayerView.Clear()
		LayersDialog.LayerView.Columns.Add("Number", 50, HorizontalAlignment.Left)
		LayersDialog.LayerView.Columns.Add("Name", 100, HorizontalAlignment.Left)
		LayersDialog.LayerView.Columns.Add("Color", 70, HorizontalAlignment.Left)
		LayersDialog.LayerView.Columns.Add("State", 60, HorizontalAlignment.Left)
		' Fill list
		For i = 0 To RxClientView1.FileLayers - 1
			' Str gives the row number a leading space, for example " 0"; this column is only
			' shown and is never read back.
			Item = LayersDialog.LayerView.Items.Add(Str(i))
			If Item.SubItems.Count > 1 Then
				Item.SubItems.Item(1).Text = RxClientView1.FileLayerName(i) ' Name
			Else 
				Item.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, RxClientView1.FileLayerName(i)))
			End If
			If Item.SubItems.Count > 2 Then
				' The color is shown as an OLE integer but is not written back, so only the State
				' column's edits take effect.
				Item.SubItems.Item(2).Text = Str(System.Drawing.ColorTranslator.ToOle(RxClientView1.FileLayerColor(i))) ' Color
			Else 
				Item.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, Str(System.Drawing.ColorTranslator.ToOle(RxClientView1.FileLayerColor(i)))))
			End If
			' Only states 0 and 1 get a State cell, as "Off" or "On".
			If RxClientView1.FileLayerState(i) = 0 Then ' View the state of the layer
				If Item.SubItems.Count > 3 Then
					Item.SubItems.Item(3).Text = "Off"
				Else 
					Item.SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, "Off"))
				End If
			ElseIf RxClientView1.FileLayerState(i) = 1 Then 
				If Item.SubItems.Count > 3 Then
					Item.SubItems.Item(3).Text = "On"
				Else 
					Item.SubItems.Insert(3, New ListViewItem.ListViewSubItem(Nothing, "On"))
				End If
			End If
		Next 
		LayersDialog.ShowDialog()
		If LayersDialog.DialogResult = System.Windows.Forms.DialogResult.OK Then
			For i = 0 To LayersDialog.LayerView.Items.Count - 1
				Item = LayersDialog.LayerView.Items.Item(i)
				' Only the exact text "On" turns a layer on; any other text, including "on", or a
				' missing State cell sets it to 0.
				If Item.SubItems.Count > 3 AndAlso Item.SubItems.Item(3).Text = "On" Then
					LayerState = 1
				Else 
					LayerState = 0
				End If
				' Like the pen table, row i maps to layer i by position, so the rows must stay in
				' their original order.
				RxClientView1.FileLayerState(i) = LayerState
			Next 
		Else 
			RxClientView1.FileLayerRestore()
		End If
		RxClientView1.Redraw()
	End Sub
    ''' <summary>
    ''' Each fixed zoom item calls Zoom once with its mode, and the view changes at once.
    ''' </summary>
    Public Sub mnuZoom11_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuZoom11.Click
        RxClientView1.Zoom(RXCLIENTVIEWLib.enumZoomType.ZOOM_1_to_1)
	End Sub
    Public Sub mnuZoomAll_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuZoomAll.Click
        RxClientView1.Zoom(RXCLIENTVIEWLib.enumZoomType.ZOOM_ALL)
	End Sub
	Public Sub mnuZoomheight_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuZoomheight.Click
        RxClientView1.Zoom(RXCLIENTVIEWLib.enumZoomType.ZOOM_HEIGHT)
	End Sub
	Public Sub mnuZoomin_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuZoomin.Click
        RxClientView1.Zoom(RXCLIENTVIEWLib.enumZoomType.ZOOM_IN)
	End Sub
	Public Sub mnuZoomout_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuZoomout.Click
        RxClientView1.Zoom(RXCLIENTVIEWLib.enumZoomType.ZOOM_OUT)
	End Sub
	Public Sub mnuZoomWidth_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuZoomWidth.Click
        RxClientView1.Zoom(RXCLIENTVIEWLib.enumZoomType.ZOOM_WIDTH)
	End Sub
	''' <summary>
	''' Unlike the fixed zooms, this only switches the mouse mode; the zoom area is picked by the
	''' user's next mouse action in the control, as with Pan and Measure.
	''' </summary>
	Public Sub mnuZoomWindow_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles mnuZoomWindow.Click
        RxClientView1.SetMouseActionType(RXCLIENTVIEWLib.enumMouseActions.ACTION_ZOOMWINDOW, 0, 0)
	End Sub


End Class
