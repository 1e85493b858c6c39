' Stand-in for the viewer ActiveX control (AxRXCLIENTVIEWLib / RXCLIENTVIEWLib), a renderer that
' can't be had here. It draws nothing; it only keeps the state that the form's calls set and read:
' the open document (its size and pages read from the file where System.Drawing can read it, one
' layer "0"), view settings, panes, command bars, the pen table, file layers and print settings.
' The viewer's own dialogs, printing and mouse tools are not rebuilt.
Option Strict Off
Option Explicit On

Namespace Global.RXCLIENTVIEWLib

    Public Enum enumPanes
        PANE_PAGES
        PANE_BLOCKS
        PANE_LAYERS
        PANE_LAYOUTS
        PANE_MARKUP
    End Enum

    Public Enum enumCommandBars
        COMMANDBAR_MENU
        COMMANDBAR_CONTROL
        COMMANDBAR_MARKUP
        COMMANDBAR_MEASURE
    End Enum

    Public Enum enumRasterScale
        ENUM_RASTERSCALE_NORMAL
        ENUM_RASTERSCALE_PRESERVEBLACK
        ENUM_RASTERSCALE_SCALE2GRAY
    End Enum

    Public Enum enumMouseActions
        ACTION_PAN
        ACTION_ZOOMWINDOW
        ACTION_MEASURE
    End Enum

    Public Enum enumZoomType
        ZOOM_ALL
        ZOOM_1_to_1
        ZOOM_IN
        ZOOM_OUT
        ZOOM_WIDTH
        ZOOM_HEIGHT
    End Enum

End Namespace

Namespace Global.AxRXCLIENTVIEWLib

    ''' <summary>
    ''' Wrappers generated for an ActiveX control inherit AxHost and host the control itself; this
    ''' stub inherits Control, so it hosts no ActiveX control and has no AxHost members, only those
    ''' listed here and those of Control.
    ''' </summary>
    Public Class AxRxClientView
        Inherits System.Windows.Forms.Control
        Implements System.ComponentModel.ISupportInitialize

        Private Class Pen
            Public Number As Integer
            Public Style As Integer
            Public Width As Double
            Public Color As System.Drawing.Color
        End Class

        Public ISAPIURL As String = ""
        Public TextFileUrl As String = ""
        Public InstalledVersion As String = ""
        Public RasterScaleType As RXCLIENTVIEWLib.enumRasterScale = RXCLIENTVIEWLib.enumRasterScale.ENUM_RASTERSCALE_NORMAL
        Public BirdseyeEnable As Integer
        Public MagnifierEnable As Integer
        Public StatusBar As Integer = 1
        Public FlipX As Integer
        Public FlipY As Integer
        Public Rotation As Integer
        Public ActiveLayout As Integer
        Public PenTableScaled As Integer
        Public PenTableUnit As Integer
        Public PenTableEnable As Integer
        Public PrintCenter As Integer
        Public PrintPortion As Integer
        Public PrintScaleType As Integer

        Private mSource As String = ""
        Private mDocWidth As Integer
        Private mDocHeight As Integer
        Private mPages As Integer
        Private mActivePage As Integer
        Private mZoomFactor As Double = 1
        Private mMouseAction As RXCLIENTVIEWLib.enumMouseActions = RXCLIENTVIEWLib.enumMouseActions.ACTION_PAN
        Private mPanes As New System.Collections.Generic.Dictionary(Of RXCLIENTVIEWLib.enumPanes, Integer)
        Private mCommandBars As New System.Collections.Generic.Dictionary(Of RXCLIENTVIEWLib.enumCommandBars, Integer)
        Private mPens As New System.Collections.Generic.List(Of Pen)
        Private mLayerNames As New System.Collections.Generic.List(Of String)
        Private mLayerColors As New System.Collections.Generic.List(Of System.Drawing.Color)
        Private mLayerStates As New System.Collections.Generic.List(Of Integer)
        Private mPrinter As String = ""
        Private mPaperWidthMM As Integer
        Private mPaperHeightMM As Integer
        Private mRedraws As Integer
        Private mOcxState As System.Windows.Forms.AxHost.State

        Public Sub New()
            PenTableRestore()
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        ''' <summary>
        ''' Only keeps the value it is given; an AxHost wrapper applies OcxState to the control it
        ''' hosts, while here the designer's saved state changes none of the fields below.
        ''' </summary>
        Public Property OcxState() As System.Windows.Forms.AxHost.State
            Get
                Return mOcxState
            End Get
            Set(ByVal value As System.Windows.Forms.AxHost.State)
                mOcxState = value
            End Set
        End Property

        ' Opens the named file; a name that is not an existing file leaves no document open.
        Public Property Source() As String
            Get
                Return mSource
            End Get
            Set(ByVal value As String)
                FileCloseActive()
                If value = "" OrElse Not System.IO.File.Exists(value) Then Exit Property
                mSource = value
                mPages = 1
                Try
                    Using file As System.IO.Stream = System.IO.File.OpenRead(value), img As System.Drawing.Image = System.Drawing.Image.FromStream(file)
                        mDocWidth = img.Width
                        mDocHeight = img.Height
                        mPages = img.GetFrameCount(System.Drawing.Imaging.FrameDimension.Page)
                    End Using
                Catch ex As Exception
                    ' Not an image: the size stays unknown (0 by 0) and there is one page.
                End Try
                FileLayerRestore()
                Invalidate()
            End Set
        End Property

        Public Sub FileCloseActive()
            mSource = ""
            mDocWidth = 0
            mDocHeight = 0
            mPages = 0
            mActivePage = 0
            ActiveLayout = 0
            mZoomFactor = 1
            FileLayerRestore()
            Invalidate()
        End Sub

        Public ReadOnly Property DocWidth() As Integer
            Get
                Return mDocWidth
            End Get
        End Property

        Public ReadOnly Property DocHeight() As Integer
            Get
                Return mDocHeight
            End Get
        End Property

        ' Page count of a layout; the stand-in's documents hold one layout.
        Public ReadOnly Property LayoutPages(ByVal layout As Integer) As Integer
            Get
                If layout <> 0 Then Return 0
                Return mPages
            End Get
        End Property

        ' A page the document does not hold is not shown, so the value is kept as it was.
        Public Property ActivePage() As Integer
            Get
                Return mActivePage
            End Get
            Set(ByVal value As Integer)
                If value >= 0 AndAlso value < mPages Then mActivePage = value
            End Set
        End Property

        Public Sub Zoom(ByVal type As RXCLIENTVIEWLib.enumZoomType)
            Select Case type
                Case RXCLIENTVIEWLib.enumZoomType.ZOOM_1_to_1
                    mZoomFactor = 1
                Case RXCLIENTVIEWLib.enumZoomType.ZOOM_IN
                    mZoomFactor = mZoomFactor * 2
                Case RXCLIENTVIEWLib.enumZoomType.ZOOM_OUT
                    mZoomFactor = mZoomFactor / 2
                Case RXCLIENTVIEWLib.enumZoomType.ZOOM_WIDTH
                    If mDocWidth > 0 Then mZoomFactor = Width / mDocWidth
                Case RXCLIENTVIEWLib.enumZoomType.ZOOM_HEIGHT
                    If mDocHeight > 0 Then mZoomFactor = Height / mDocHeight
                Case RXCLIENTVIEWLib.enumZoomType.ZOOM_ALL
                    If mDocWidth > 0 And mDocHeight > 0 Then mZoomFactor = System.Math.Min(Width / mDocWidth, Height / mDocHeight)
            End Select
            Invalidate()
        End Sub

        ' Sets what the next mouse drag in the view does; the stand-in has no mouse tools.
        Public Sub SetMouseActionType(ByVal action As RXCLIENTVIEWLib.enumMouseActions, ByVal param1 As Integer, ByVal param2 As Integer)
            mMouseAction = action
        End Sub

        ' 1 shows the pane, 0 hides it; every pane starts shown.
        Public Property ShowPane(ByVal pane As RXCLIENTVIEWLib.enumPanes) As Integer
            Get
                If mPanes.ContainsKey(pane) Then Return mPanes(pane)
                Return 1
            End Get
            Set(ByVal value As Integer)
                mPanes(pane) = value
            End Set
        End Property

        ' 1 shows the command bar, 0 hides it; every bar starts shown.
        Public Property ShowCommandBar(ByVal bar As RXCLIENTVIEWLib.enumCommandBars) As Integer
            Get
                If mCommandBars.ContainsKey(bar) Then Return mCommandBars(bar)
                Return 1
            End Get
            Set(ByVal value As Integer)
                mCommandBars(bar) = value
            End Set
        End Property

        Public ReadOnly Property PenTablePens() As Integer
            Get
                Return mPens.Count
            End Get
        End Property

        Public ReadOnly Property PenNumber(ByVal index As Integer) As Integer
            Get
                Return mPens(index).Number
            End Get
        End Property

        Public Property PenStyle(ByVal index As Integer) As Integer
            Get
                Return mPens(index).Style
            End Get
            Set(ByVal value As Integer)
                mPens(index).Style = value
            End Set
        End Property

        Public Property PenWidth(ByVal index As Integer) As Double
            Get
                Return mPens(index).Width
            End Get
            Set(ByVal value As Double)
                mPens(index).Width = value
            End Set
        End Property

        Public Property PenColor(ByVal index As Integer) As System.Drawing.Color
            Get
                Return mPens(index).Color
            End Get
            Set(ByVal value As System.Drawing.Color)
                mPens(index).Color = value
            End Set
        End Property

        ' Puts back the viewer's own table: pens 1 to 8, solid, 0.25 wide, in the basic colours.
        Public Sub PenTableRestore()
            Dim colors() As System.Drawing.Color = {System.Drawing.Color.Black, System.Drawing.Color.Red, System.Drawing.Color.Lime, System.Drawing.Color.Blue, System.Drawing.Color.Yellow, System.Drawing.Color.Magenta, System.Drawing.Color.Cyan, System.Drawing.Color.Gray}
            Dim i As Integer
            mPens.Clear()
            For i = 0 To colors.Length - 1
                mPens.Add(New Pen With {.Number = i + 1, .Style = 0, .Width = 0.25, .Color = colors(i)})
            Next
        End Sub

        Public ReadOnly Property FileLayers() As Integer
            Get
                Return mLayerNames.Count
            End Get
        End Property

        Public ReadOnly Property FileLayerName(ByVal index As Integer) As String
            Get
                Return mLayerNames(index)
            End Get
        End Property

        Public ReadOnly Property FileLayerColor(ByVal index As Integer) As System.Drawing.Color
            Get
                Return mLayerColors(index)
            End Get
        End Property

        Public Property FileLayerState(ByVal index As Integer) As Integer
            Get
                Return mLayerStates(index)
            End Get
            Set(ByVal value As Integer)
                mLayerStates(index) = value
            End Set
        End Property

        ' Puts back the layers as the file has them: layer "0", black and on, while a file is open.
        Public Sub FileLayerRestore()
            mLayerNames.Clear()
            mLayerColors.Clear()
            mLayerStates.Clear()
            If mSource = "" Then Exit Sub
            mLayerNames.Add("0")
            mLayerColors.Add(System.Drawing.Color.Black)
            mLayerStates.Add(1)
        End Sub

        Public Sub Redraw()
            mRedraws = mRedraws + 1
            Invalidate()
        End Sub

        Public Function DefaultPrinterName() As String
            Return New System.Drawing.Printing.PrinterSettings().PrinterName
        End Function

        Public Sub SelectPrinter(ByVal name As String)
            mPrinter = name
        End Sub

        Public Sub SetPaperSizeMM(ByVal widthMM As Integer, ByVal heightMM As Integer)
            mPaperWidthMM = widthMM
            mPaperHeightMM = heightMM
        End Sub

        ' A printer is a device the stand-in does not drive.
        Public Sub PrintDocument()
        End Sub

        ' The viewer's own dialogs are part of the renderer and are not rebuilt.
        Public Sub AboutDialog()
        End Sub

        Public Sub FileInfoDialog()
        End Sub

        Public Sub FilterInfoDialog()
        End Sub

        Public Sub MarkupPreferences()
        End Sub

        Public Sub OverlayDialog()
        End Sub

        Public Sub SaveAsDialog()
        End Sub

    End Class

End Namespace
