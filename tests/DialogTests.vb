Imports RxClientViewSample

' The Vector Layers and Pen Table items, answered in their dialogs as a user would.
Public Class DialogTests

    <Fact>
    Public Sub VectorLayersOkAppliesTheToggledStates()
        Dim form = StartForm()
        OpenFile(form, Drawing(20, 20))
        Dim redraws As Integer = Peek(form.RxClientView1, "mRedraws")
        Answer(Of LayersDialog)(
            Sub(dialog)
                Assert.Equal("On", dialog.LayerView.Items(0).SubItems(3).Text)
                dialog.LayerView.Items(0).Selected = True
                dialog.btnToggle.PerformClick()
                dialog.OKButton.PerformClick()
            End Sub)
        form.mnuVectorLayers.PerformClick()
        Assert.Equal(0, form.RxClientView1.FileLayerState(0))
        Assert.Equal(redraws + 1, Peek(form.RxClientView1, "mRedraws"))
        form.Close()
    End Sub

    <Fact>
    Public Sub VectorLayersCancelRestoresTheFilesStates()
        Dim form = StartForm()
        OpenFile(form, Drawing(20, 20))
        form.RxClientView1.FileLayerState(0) = 0
        Answer(Of LayersDialog)(
            Sub(dialog)
                dialog.btnAllOff.PerformClick()
                dialog.CancelButton_Renamed.PerformClick()
            End Sub)
        form.mnuVectorLayers.PerformClick()
        Assert.Equal(1, form.RxClientView1.FileLayerState(0))
        form.Close()
    End Sub

    <Fact>
    Public Sub PenTableOkWritesTheEditedRowsBack()
        Dim form = StartForm()
        Dim view = form.RxClientView1
        Answer(Of PenDialog)(
            Sub(dialog)
                EditRow(dialog, 1)
                ' A cancelled pick, and a row added to the selection, leave the edited row as it is.
                PickColor(dialog, Color.Yellow, "Cancel")
                dialog.PenView.Items(2).Selected = True
                dialog.OKButton.PerformClick()
            End Sub)
        form.mnuPenTable.PerformClick()
        AssertEdited(view, 1)
        Assert.Equal(0.25, view.PenWidth(0))
        Assert.Equal({1, 0, 1}, {view.PenTableEnable, view.PenTableScaled, view.PenTableUnit})
        form.Close()
    End Sub

    <Fact>
    Public Sub PenTableWithOnePenTakesItsEdits()
        Dim form = StartForm()
        Dim view = form.RxClientView1
        Peek(view, "mPens").RemoveRange(1, 7)
        Answer(Of PenDialog)(
            Sub(dialog)
                EditRow(dialog, 0)
                dialog.OKButton.PerformClick()
            End Sub)
        form.mnuPenTable.PerformClick()
        AssertEdited(view, 0)
        form.Close()
    End Sub

    ' Selects the row and gives it width 0.5, style "Dash" and blue, as a user would.
    Private Sub EditRow(ByVal dialog As PenDialog, ByVal row As Integer)
        dialog.PenView.Items(row).Selected = True
        dialog.EdtWidth.Text = "0.5"
        dialog.CmbStyle.SelectedIndex = 3
        PickColor(dialog, Color.Blue, "OK")
    End Sub

    ' The pen holds what EditRow gave its row.
    Private Sub AssertEdited(ByVal view As AxRXCLIENTVIEWLib.AxRxClientView, ByVal pen As Integer)
        Assert.Equal(0.5, view.PenWidth(pen))
        Assert.Equal(2, view.PenStyle(pen))
        Assert.Equal(Color.Blue.ToArgb(), view.PenColor(pen).ToArgb())
    End Sub

    ' Sets the colour chooser to the given colour, clicks the swatch and presses the given button.
    Private Sub PickColor(ByVal dialog As PenDialog, ByVal color As Color, ByVal button As String)
        dialog.ColorDialogColor.Color = color
        Answer(Of Form)(Sub(colors) Press(colors, button), "Color")
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(dialog.Image1, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub PenTableCancelRestoresTheTable()
        Dim form = StartForm()
        Dim view = form.RxClientView1
        view.PenWidth(1) = 3
        Answer(Of PenDialog)(Sub(dialog) dialog.CancelButton_Renamed.PerformClick())
        form.mnuPenTable.PerformClick()
        Assert.Equal(0.25, view.PenWidth(1))
        Assert.Equal(0, view.PenTableEnable)
        form.Close()
    End Sub

    ' Once shown, neither list draws again while nothing changes: a draw must not set off another.
    <Fact>
    Public Sub BothDialogsSettleOnceDrawn()
        Dim form = StartForm()
        OpenFile(form, Drawing(20, 20))
        Assert.Equal(0, QuietDraws(Of LayersDialog)(Function(dialog) dialog.LayerView, AddressOf form.mnuVectorLayers.PerformClick))
        Assert.Equal(0, QuietDraws(Of PenDialog)(Function(dialog) dialog.PenView, AddressOf form.mnuPenTable.PerformClick))
        form.Close()
    End Sub

    ' Opens the dialog, lets its list draw for a second, and counts the draws in the second after.
    ' A list that keeps drawing closes its dialog after a thousand draws, so the count is kept.
    Private Function QuietDraws(Of T As Form)(ByVal list As Func(Of T, ListView), ByVal open As Action) As Integer
        Dim draws As Integer
        Answer(Of T)(
            Sub(dialog)
                AddHandler list(dialog).DrawSubItem,
                    Sub()
                        draws += 1
                        If draws > 1000 Then dialog.Close()
                    End Sub
                For pass As Integer = 1 To 2
                    If dialog.Visible Then draws = 0
                    Dim until As Date = Date.Now.AddSeconds(1)
                    Do While Date.Now < until
                        Application.DoEvents()
                        Threading.Thread.Sleep(10)
                    Loop
                Next
                dialog.Close()
            End Sub)
        open()
        Return draws
    End Function

End Class
