''' <summary>
''' Keeps a list of pens in step with three editors: a style combo, a width box and a colour swatch.
''' Each row holds a style number in column 1, width text in column 2 and an OLE colour number in
''' column 3. Selecting a row loads its columns into the editors. Changing an editor then writes the
''' new value into every selected row, adding the sub-item if the row lacks it. The drawing handlers
''' paint each row's colour column as a solid block of its own colour.
''' </summary>
Friend Class PenDialog
    Inherits System.Windows.Forms.Form
    ' True while a row's values are loaded into the editors, so that loading writes into no row.
    Private LoadingRow As Boolean
    ''' <summary>
    ''' Subtracting one turns the combo index into a style number, so index 0 stores -1 and index 3
    ''' stores 2. Str gives non-negative numbers a leading space, such as " 2", which CDbl accepts
    ''' when the row is loaded again.
    ''' </summary>
    Private Sub CmbStyle_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmbStyle.SelectedIndexChanged
        Dim Itm As System.Windows.Forms.ListViewItem
        Dim i As Short

        If PenView.Items.Count > 0 And Not LoadingRow Then
            For i = 0 To PenView.Items.Count - 1
                Itm = PenView.Items.Item(i)

                If Itm.Selected = True Then
                    If Itm.SubItems.Count > 1 Then
                        Itm.SubItems.Item(1).Text = Str(CmbStyle.SelectedIndex - 1)
                    Else
                        ' Sub-item 0 is the row's own text, so a row with only that gains its
                        ' style column here.
                        Itm.SubItems.Insert(1, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, Str(CmbStyle.SelectedIndex - 1)))
                    End If

                End If

            Next

        End If

    End Sub
    ''' <summary>
    ''' Runs on every keystroke and copies the raw text, unchecked, into column 2 of each selected
    ''' row.
    ''' </summary>
    Private Sub EdtWidth_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles EdtWidth.TextChanged
        Dim Itm As System.Windows.Forms.ListViewItem
        Dim i As Short

        If PenView.Items.Count > 0 And Not LoadingRow Then
            For i = 0 To PenView.Items.Count - 1
                Itm = PenView.Items.Item(i)

                If Itm.Selected = True Then

                    If Itm.SubItems.Count > 2 Then
                        Itm.SubItems.Item(2).Text = EdtWidth.Text
                    Else
                        Itm.SubItems.Insert(2, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, EdtWidth.Text))
                    End If

                End If

            Next

        End If

    End Sub
    ''' <summary>
    ''' Cancelling the dialog leaves the swatch and the rows unchanged. No LoadingRow check is
    ''' needed, because loading sets BackColor directly and raises no Click.
    ''' </summary>
    Private Sub Image1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Image1.Click
        Dim Itm As System.Windows.Forms.ListViewItem
        Dim i As Short

        If ColorDialogColor.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
        Image1.BackColor = ColorDialogColor.Color

        If PenView.Items.Count > 0 Then

            For i = 0 To PenView.Items.Count - 1
                Itm = PenView.Items.Item(i)

                If Itm.Selected = True Then

                    If Itm.SubItems.Count > 3 Then
                        ' ToOle stores the colour in BGR order, so pure red is saved as "255".
                        Itm.SubItems.Item(3).Text = System.Drawing.ColorTranslator.ToOle(Image1.BackColor).ToString
                    Else
                        Itm.SubItems.Insert(3, New System.Windows.Forms.ListViewItem.ListViewSubItem(Nothing, System.Drawing.ColorTranslator.ToOle(Image1.BackColor).ToString))
                    End If

                End If

            Next

        End If

    End Sub
    ''' <summary>
    ''' Headers get the system's default background and text.
    ''' </summary>
    Private Sub PenView_DrawColumnHeader(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawListViewColumnHeaderEventArgs) Handles PenView.DrawColumnHeader
        e.DrawBackground()
        e.DrawText()

    End Sub
    ''' <summary>
    ''' Selected rows keep default drawing so the highlight shows.
    ''' </summary>
    Private Sub PenView_DrawSubItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawListViewSubItemEventArgs) Handles PenView.DrawSubItem
        If e.Item.Selected Then
            e.DrawDefault = True
        ElseIf e.ColumnIndex = 3 Then
            ' The same colour is used for text and background, so the number is hidden inside a
            ' solid block. FromOle(255) gives red, undoing the conversion in Image1_Click.
            e.SubItem.BackColor = System.Drawing.ColorTranslator.FromOle(Int(e.Item.SubItems.Item(3).Text))
            e.SubItem.ForeColor = System.Drawing.ColorTranslator.FromOle(Int(e.Item.SubItems.Item(3).Text))
            e.DrawBackground()
            e.DrawText()
        Else
            e.SubItem.BackColor = System.Drawing.Color.White
            e.SubItem.ForeColor = System.Drawing.Color.Black
            e.DrawBackground()
            e.DrawText()

        End If

    End Sub
    Private Sub PenView_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles PenView.ItemSelectionChanged
        ' Columns 1 to 3 must hold numeric text, as Int throws on anything else. Setting the
        ' editors below can raise their change handlers, which LoadingRow keeps from writing this
        ' row's values into the other selected rows.
        LoadingRow = True
        Image1.BackColor = System.Drawing.ColorTranslator.FromOle(Int(e.Item.SubItems.Item(3).Text))
        EdtWidth.Text = e.Item.SubItems.Item(2).Text

        ' CDbl reads the padded text that Str wrote, and Int then drops any fraction. Style
        ' numbers -1 to 4 map to index number plus one. Any other number falls back to index 0.
        Select Case Int(CDbl(e.Item.SubItems.Item(1).Text))
            Case -1
                CmbStyle.SelectedIndex = 0
            Case 0
                CmbStyle.SelectedIndex = 1
            Case 1
                CmbStyle.SelectedIndex = 2
            Case 2
                CmbStyle.SelectedIndex = 3
            Case 3
                CmbStyle.SelectedIndex = 4
            Case 4
                CmbStyle.SelectedIndex = 5
            Case Else
                CmbStyle.SelectedIndex = 0

        End Select
        ' This event also fires for a row being deselected, whose values are then the ones loaded.
        LoadingRow = False

    End Sub
End Class
