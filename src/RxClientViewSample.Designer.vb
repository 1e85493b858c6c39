<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class RxClientViewSample
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
    'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents mnuOpen As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuClose As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuNothing1 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuSaveAs As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuOverlay As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuFileInformation As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuNothing2 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuPrint As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuNothing3 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuMenu As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuStatusBar As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuCntrlToolBar As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuMrkUpToolbar As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuMeasureToolbar As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuPagesListBar As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuBlocksListBar As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuLayerListBar As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuLayoutListBar As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuMarkupListBar As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuGUI As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuNothing6 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuZoomWindow As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuZoomAll As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuZoom11 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuZoomin As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuZoomout As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuZoomWidth As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuZoomheight As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuZoom As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuFlipX As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuFlipY As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuFlip As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuPageDwn As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuPageUp As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuPage As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuRotate0 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuRotate90 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuRotate180 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuRotate270 As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuRotate As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuPan As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuNothing4 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuBirdseye As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuMagnifyer As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuView As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuMarkupPref As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuMarkup As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuVectorLayers As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuPenTable As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuRSNormal As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuRSScaleToGray As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuRSPB As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuRasterScaling As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuNothing5 As System.Windows.Forms.ToolStripSeparator
    Public WithEvents mnuMeasure As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuFilterSettings As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuOptions As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuAbout As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents MainMenu1 As System.Windows.Forms.MenuStrip
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RxClientViewSample))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.MainMenu1 = New System.Windows.Forms.MenuStrip
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOpen = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuClose = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuNothing1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuSaveAs = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOverlay = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFileInformation = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuNothing2 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuPrint = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuNothing3 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuView = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuGUI = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStatusBar = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCntrlToolBar = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMrkUpToolbar = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMeasureToolbar = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPagesListBar = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBlocksListBar = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLayerListBar = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLayoutListBar = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMarkupListBar = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuNothing6 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuZoom = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuZoomWindow = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuZoomAll = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuZoom11 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuZoomin = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuZoomout = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuZoomWidth = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuZoomheight = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFlip = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFlipX = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFlipY = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPage = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPageDwn = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPageUp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRotate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRotate0 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRotate90 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRotate180 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRotate270 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPan = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuNothing4 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuBirdseye = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMagnifyer = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMarkup = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMarkupPref = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOptions = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuVectorLayers = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPenTable = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRasterScaling = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRSNormal = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRSScaleToGray = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRSPB = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuNothing5 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuMeasure = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFilterSettings = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.RxClientView1 = New AxRXCLIENTVIEWLib.AxRxClientView
        Me.MainMenu1.SuspendLayout()
        CType(Me.RxClientView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainMenu1
        '
        Me.MainMenu1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuView, Me.mnuMarkup, Me.mnuOptions, Me.mnuHelp})
        Me.MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.MainMenu1.Name = "MainMenu1"
        Me.MainMenu1.Size = New System.Drawing.Size(725, 24)
        Me.MainMenu1.TabIndex = 1
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOpen, Me.mnuClose, Me.mnuNothing1, Me.mnuSaveAs, Me.mnuOverlay, Me.mnuFileInformation, Me.mnuNothing2, Me.mnuPrint, Me.mnuNothing3, Me.mnuExit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(35, 20)
        Me.mnuFile.Text = "File"
        '
        'mnuOpen
        '
        Me.mnuOpen.Name = "mnuOpen"
        Me.mnuOpen.Size = New System.Drawing.Size(149, 22)
        Me.mnuOpen.Text = "Open"
        '
        'mnuClose
        '
        Me.mnuClose.Name = "mnuClose"
        Me.mnuClose.Size = New System.Drawing.Size(149, 22)
        Me.mnuClose.Text = "Close"
        '
        'mnuNothing1
        '
        Me.mnuNothing1.Name = "mnuNothing1"
        Me.mnuNothing1.Size = New System.Drawing.Size(146, 6)
        '
        'mnuSaveAs
        '
        Me.mnuSaveAs.Name = "mnuSaveAs"
        Me.mnuSaveAs.Size = New System.Drawing.Size(149, 22)
        Me.mnuSaveAs.Text = "Save As"
        '
        'mnuOverlay
        '
        Me.mnuOverlay.Name = "mnuOverlay"
        Me.mnuOverlay.Size = New System.Drawing.Size(149, 22)
        Me.mnuOverlay.Text = "Overlay"
        '
        'mnuFileInformation
        '
        Me.mnuFileInformation.Name = "mnuFileInformation"
        Me.mnuFileInformation.Size = New System.Drawing.Size(149, 22)
        Me.mnuFileInformation.Text = "File Information"
        '
        'mnuNothing2
        '
        Me.mnuNothing2.Name = "mnuNothing2"
        Me.mnuNothing2.Size = New System.Drawing.Size(146, 6)
        '
        'mnuPrint
        '
        Me.mnuPrint.Name = "mnuPrint"
        Me.mnuPrint.Size = New System.Drawing.Size(149, 22)
        Me.mnuPrint.Text = "Print"
        '
        'mnuNothing3
        '
        Me.mnuNothing3.Name = "mnuNothing3"
        Me.mnuNothing3.Size = New System.Drawing.Size(146, 6)
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(149, 22)
        Me.mnuExit.Text = "Exit"
        '
        'mnuView
        '
        Me.mnuView.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuGUI, Me.mnuNothing6, Me.mnuZoom, Me.mnuFlip, Me.mnuPage, Me.mnuRotate, Me.mnuPan, Me.mnuNothing4, Me.mnuBirdseye, Me.mnuMagnifyer})
        Me.mnuView.Name = "mnuView"
        Me.mnuView.Size = New System.Drawing.Size(41, 20)
        Me.mnuView.Text = "View"
        '
        'mnuGUI
        '
        Me.mnuGUI.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuMenu, Me.mnuStatusBar, Me.mnuCntrlToolBar, Me.mnuMrkUpToolbar, Me.mnuMeasureToolbar, Me.mnuPagesListBar, Me.mnuBlocksListBar, Me.mnuLayerListBar, Me.mnuLayoutListBar, Me.mnuMarkupListBar})
        Me.mnuGUI.Name = "mnuGUI"
        Me.mnuGUI.Size = New System.Drawing.Size(191, 22)
        Me.mnuGUI.Text = "Graphical User Interface"
        '
        'mnuMenu
        '
        Me.mnuMenu.Name = "mnuMenu"
        Me.mnuMenu.Size = New System.Drawing.Size(154, 22)
        Me.mnuMenu.Text = "Native Menu"
        '
        'mnuStatusBar
        '
        Me.mnuStatusBar.Name = "mnuStatusBar"
        Me.mnuStatusBar.Size = New System.Drawing.Size(154, 22)
        Me.mnuStatusBar.Text = "Status Bar"
        '
        'mnuCntrlToolBar
        '
        Me.mnuCntrlToolBar.Name = "mnuCntrlToolBar"
        Me.mnuCntrlToolBar.Size = New System.Drawing.Size(154, 22)
        Me.mnuCntrlToolBar.Text = "Control Toolbar"
        '
        'mnuMrkUpToolbar
        '
        Me.mnuMrkUpToolbar.Name = "mnuMrkUpToolbar"
        Me.mnuMrkUpToolbar.Size = New System.Drawing.Size(154, 22)
        Me.mnuMrkUpToolbar.Text = "Markup Toolbar"
        '
        'mnuMeasureToolbar
        '
        Me.mnuMeasureToolbar.Name = "mnuMeasureToolbar"
        Me.mnuMeasureToolbar.Size = New System.Drawing.Size(154, 22)
        Me.mnuMeasureToolbar.Text = "Measure Toolbar"
        '
        'mnuPagesListBar
        '
        Me.mnuPagesListBar.Name = "mnuPagesListBar"
        Me.mnuPagesListBar.Size = New System.Drawing.Size(154, 22)
        Me.mnuPagesListBar.Text = "Pages List Bar"
        '
        'mnuBlocksListBar
        '
        Me.mnuBlocksListBar.Name = "mnuBlocksListBar"
        Me.mnuBlocksListBar.Size = New System.Drawing.Size(154, 22)
        Me.mnuBlocksListBar.Text = "Blocks List Bar"
        '
        'mnuLayerListBar
        '
        Me.mnuLayerListBar.Name = "mnuLayerListBar"
        Me.mnuLayerListBar.Size = New System.Drawing.Size(154, 22)
        Me.mnuLayerListBar.Text = "Layer List Bar"
        '
        'mnuLayoutListBar
        '
        Me.mnuLayoutListBar.Name = "mnuLayoutListBar"
        Me.mnuLayoutListBar.Size = New System.Drawing.Size(154, 22)
        Me.mnuLayoutListBar.Text = "Layout List Bar"
        '
        'mnuMarkupListBar
        '
        Me.mnuMarkupListBar.Name = "mnuMarkupListBar"
        Me.mnuMarkupListBar.Size = New System.Drawing.Size(154, 22)
        Me.mnuMarkupListBar.Text = "Markup List Bar"
        '
        'mnuNothing6
        '
        Me.mnuNothing6.Name = "mnuNothing6"
        Me.mnuNothing6.Size = New System.Drawing.Size(188, 6)
        '
        'mnuZoom
        '
        Me.mnuZoom.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuZoomWindow, Me.mnuZoomAll, Me.mnuZoom11, Me.mnuZoomin, Me.mnuZoomout, Me.mnuZoomWidth, Me.mnuZoomheight})
        Me.mnuZoom.Name = "mnuZoom"
        Me.mnuZoom.Size = New System.Drawing.Size(191, 22)
        Me.mnuZoom.Text = "Zoom"
        '
        'mnuZoomWindow
        '
        Me.mnuZoomWindow.Name = "mnuZoomWindow"
        Me.mnuZoomWindow.Size = New System.Drawing.Size(141, 22)
        Me.mnuZoomWindow.Text = "Zoom Window"
        '
        'mnuZoomAll
        '
        Me.mnuZoomAll.Name = "mnuZoomAll"
        Me.mnuZoomAll.Size = New System.Drawing.Size(141, 22)
        Me.mnuZoomAll.Text = "Zoom All"
        '
        'mnuZoom11
        '
        Me.mnuZoom11.Name = "mnuZoom11"
        Me.mnuZoom11.Size = New System.Drawing.Size(141, 22)
        Me.mnuZoom11.Text = "Zoom 1:1"
        '
        'mnuZoomin
        '
        Me.mnuZoomin.Name = "mnuZoomin"
        Me.mnuZoomin.Size = New System.Drawing.Size(141, 22)
        Me.mnuZoomin.Text = "Zoom in"
        '
        'mnuZoomout
        '
        Me.mnuZoomout.Name = "mnuZoomout"
        Me.mnuZoomout.Size = New System.Drawing.Size(141, 22)
        Me.mnuZoomout.Text = "Zoom out"
        '
        'mnuZoomWidth
        '
        Me.mnuZoomWidth.Name = "mnuZoomWidth"
        Me.mnuZoomWidth.Size = New System.Drawing.Size(141, 22)
        Me.mnuZoomWidth.Text = "Zoom Width"
        '
        'mnuZoomheight
        '
        Me.mnuZoomheight.Name = "mnuZoomheight"
        Me.mnuZoomheight.Size = New System.Drawing.Size(141, 22)
        Me.mnuZoomheight.Text = "Zoom Height"
        '
        'mnuFlip
        '
        Me.mnuFlip.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFlipX, Me.mnuFlipY})
        Me.mnuFlip.Name = "mnuFlip"
        Me.mnuFlip.Size = New System.Drawing.Size(191, 22)
        Me.mnuFlip.Text = "Flip"
        '
        'mnuFlipX
        '
        Me.mnuFlipX.Name = "mnuFlipX"
        Me.mnuFlipX.Size = New System.Drawing.Size(99, 22)
        Me.mnuFlipX.Text = "Flip X"
        '
        'mnuFlipY
        '
        Me.mnuFlipY.Name = "mnuFlipY"
        Me.mnuFlipY.Size = New System.Drawing.Size(99, 22)
        Me.mnuFlipY.Text = "Flip Y"
        '
        'mnuPage
        '
        Me.mnuPage.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPageDwn, Me.mnuPageUp})
        Me.mnuPage.Name = "mnuPage"
        Me.mnuPage.Size = New System.Drawing.Size(191, 22)
        Me.mnuPage.Text = "Page"
        '
        'mnuPageDwn
        '
        Me.mnuPageDwn.Name = "mnuPageDwn"
        Me.mnuPageDwn.Size = New System.Drawing.Size(128, 22)
        Me.mnuPageDwn.Text = "Page Down"
        '
        'mnuPageUp
        '
        Me.mnuPageUp.Name = "mnuPageUp"
        Me.mnuPageUp.Size = New System.Drawing.Size(128, 22)
        Me.mnuPageUp.Text = "Page Up"
        '
        'mnuRotate
        '
        Me.mnuRotate.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuRotate0, Me.mnuRotate90, Me.mnuRotate180, Me.mnuRotate270})
        Me.mnuRotate.Name = "mnuRotate"
        Me.mnuRotate.Size = New System.Drawing.Size(191, 22)
        Me.mnuRotate.Text = "Rotate"
        '
        'mnuRotate0
        '
        Me.mnuRotate0.Name = "mnuRotate0"
        Me.mnuRotate0.Size = New System.Drawing.Size(92, 22)
        Me.mnuRotate0.Text = "0"
        '
        'mnuRotate90
        '
        Me.mnuRotate90.Name = "mnuRotate90"
        Me.mnuRotate90.Size = New System.Drawing.Size(92, 22)
        Me.mnuRotate90.Text = "90"
        '
        'mnuRotate180
        '
        Me.mnuRotate180.Name = "mnuRotate180"
        Me.mnuRotate180.Size = New System.Drawing.Size(92, 22)
        Me.mnuRotate180.Text = "180"
        '
        'mnuRotate270
        '
        Me.mnuRotate270.Name = "mnuRotate270"
        Me.mnuRotate270.Size = New System.Drawing.Size(92, 22)
        Me.mnuRotate270.Text = "270"
        '
        'mnuPan
        '
        Me.mnuPan.Name = "mnuPan"
        Me.mnuPan.Size = New System.Drawing.Size(191, 22)
        Me.mnuPan.Text = "Pan"
        '
        'mnuNothing4
        '
        Me.mnuNothing4.Name = "mnuNothing4"
        Me.mnuNothing4.Size = New System.Drawing.Size(188, 6)
        '
        'mnuBirdseye
        '
        Me.mnuBirdseye.Name = "mnuBirdseye"
        Me.mnuBirdseye.Size = New System.Drawing.Size(191, 22)
        Me.mnuBirdseye.Text = "Birdseye View"
        '
        'mnuMagnifyer
        '
        Me.mnuMagnifyer.Name = "mnuMagnifyer"
        Me.mnuMagnifyer.Size = New System.Drawing.Size(191, 22)
        Me.mnuMagnifyer.Text = "Magnifying window"
        '
        'mnuMarkup
        '
        Me.mnuMarkup.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuMarkupPref})
        Me.mnuMarkup.Name = "mnuMarkup"
        Me.mnuMarkup.Size = New System.Drawing.Size(54, 20)
        Me.mnuMarkup.Text = "Markup"
        '
        'mnuMarkupPref
        '
        Me.mnuMarkupPref.Name = "mnuMarkupPref"
        Me.mnuMarkupPref.Size = New System.Drawing.Size(132, 22)
        Me.mnuMarkupPref.Text = "Preferences"
        '
        'mnuOptions
        '
        Me.mnuOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuVectorLayers, Me.mnuPenTable, Me.mnuRasterScaling, Me.mnuNothing5, Me.mnuMeasure, Me.mnuFilterSettings})
        Me.mnuOptions.Name = "mnuOptions"
        Me.mnuOptions.Size = New System.Drawing.Size(56, 20)
        Me.mnuOptions.Text = "Options"
        '
        'mnuVectorLayers
        '
        Me.mnuVectorLayers.Name = "mnuVectorLayers"
        Me.mnuVectorLayers.Size = New System.Drawing.Size(142, 22)
        Me.mnuVectorLayers.Text = "Vector Layers"
        '
        'mnuPenTable
        '
        Me.mnuPenTable.Name = "mnuPenTable"
        Me.mnuPenTable.Size = New System.Drawing.Size(142, 22)
        Me.mnuPenTable.Text = "Pen Table"
        '
        'mnuRasterScaling
        '
        Me.mnuRasterScaling.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuRSNormal, Me.mnuRSScaleToGray, Me.mnuRSPB})
        Me.mnuRasterScaling.Name = "mnuRasterScaling"
        Me.mnuRasterScaling.Size = New System.Drawing.Size(142, 22)
        Me.mnuRasterScaling.Text = "Raster Scaling"
        '
        'mnuRSNormal
        '
        Me.mnuRSNormal.Name = "mnuRSNormal"
        Me.mnuRSNormal.Size = New System.Drawing.Size(144, 22)
        Me.mnuRSNormal.Text = "Normal"
        '
        'mnuRSScaleToGray
        '
        Me.mnuRSScaleToGray.Name = "mnuRSScaleToGray"
        Me.mnuRSScaleToGray.Size = New System.Drawing.Size(144, 22)
        Me.mnuRSScaleToGray.Text = "Scale To Gray"
        '
        'mnuRSPB
        '
        Me.mnuRSPB.Name = "mnuRSPB"
        Me.mnuRSPB.Size = New System.Drawing.Size(144, 22)
        Me.mnuRSPB.Text = "Preserve Black"
        '
        'mnuNothing5
        '
        Me.mnuNothing5.Name = "mnuNothing5"
        Me.mnuNothing5.Size = New System.Drawing.Size(139, 6)
        '
        'mnuMeasure
        '
        Me.mnuMeasure.Name = "mnuMeasure"
        Me.mnuMeasure.Size = New System.Drawing.Size(142, 22)
        Me.mnuMeasure.Text = "Measure"
        '
        'mnuFilterSettings
        '
        Me.mnuFilterSettings.Name = "mnuFilterSettings"
        Me.mnuFilterSettings.Size = New System.Drawing.Size(142, 22)
        Me.mnuFilterSettings.Text = "Filter Settings"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAbout})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(40, 20)
        Me.mnuHelp.Text = "Help"
        '
        'mnuAbout
        '
        Me.mnuAbout.Name = "mnuAbout"
        Me.mnuAbout.Size = New System.Drawing.Size(103, 22)
        Me.mnuAbout.Text = "About"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'RxClientView1
        '
        Me.RxClientView1.Enabled = True
        Me.RxClientView1.Location = New System.Drawing.Point(0, 27)
        Me.RxClientView1.Name = "RxClientView1"
        Me.RxClientView1.OcxState = CType(resources.GetObject("RxClientView1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.RxClientView1.Size = New System.Drawing.Size(699, 451)
        Me.RxClientView1.TabIndex = 2
        '
        'RxClientViewSample
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(725, 504)
        Me.Controls.Add(Me.RxClientView1)
        Me.Controls.Add(Me.MainMenu1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Location = New System.Drawing.Point(11, 57)
        Me.Name = "RxClientViewSample"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Text = "RxClientView Sample"
        Me.MainMenu1.ResumeLayout(False)
        Me.MainMenu1.PerformLayout()
        CType(Me.RxClientView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents RxClientView1 As AxRXCLIENTVIEWLib.AxRxClientView
#End Region
End Class
